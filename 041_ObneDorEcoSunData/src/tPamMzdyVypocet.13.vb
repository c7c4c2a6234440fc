' Exposes read-only decimal totals for one payroll calculation record, each being the sum of
' Ciastka over tPamMzdyVypocetPolozky rows of the same PracPomer, Mesiac and Rok that carry a
' given MzdovaPolozka.Kod. Every property follows one pattern: a PersistentAlias holds the
' criteria expression, and the getter evaluates that same alias through EvaluateAlias. The getter
' first checks Uow.AplikaciaDataEcoSun and returns 0 when it is Nothing, so no evaluation is
' attempted then. DDSZamnecSpolu differs from the rest because it combines two existing aliases
' instead of querying rows. DXDisplayName, ShowInGrid and GroupField supply the caption and grid
' placement of each column.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPamMzdyVypocet : Inherits XpoEcoSun

    ''' <summary>
    ''' The alias uses a free join: ^. refers to this tPamMzdyVypocet, so a joined row qualifies
    ''' only when its PracovnyPomer, Mesiac and Rok equal this record's PracPomer, Mesiac and Rok
    ''' and its MzdovaPolozka.Kod is exactly 'M787'. Rows of any other month, year, employment or
    ''' code are ignored, and Sum adds every qualifying Ciastka, so several rows of one code in one
    ''' period are totalled rather than picked.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M787", "M787 Odborný výcvik")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M787'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Základná mzda")>
    Public ReadOnly Property M787 As Decimal
        Get
            ' In a Decimal property, Return Nothing yields 0, so without AplikaciaDataEcoSun the
            ' column reads 0 and EvaluateAlias is not called.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            ' The string passed to EvaluateAlias must match the PersistentAlias on this property,
            ' so renaming the property means changing both. If the evaluation gives Nothing, CType
            ' turns it into 0; nothing here caches the result, so each read evaluates again.
            Return CType(EvaluateAlias("M787"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Same expression as M787 with code 'M790'; only the code, captions and the GroupField heading
    ''' differ, here "Položky Iné".
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M790", "M790 Podnikové štipendium")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M790'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M790 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M790"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Worked case: two M792 rows for the same PracPomer, Mesiac and Rok with Ciastka 40.00 and
    ''' 25.50 give 65.50; a third M792 row from the next month is not added.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M792", "M792 Odmena za prácu - duálne vzdelávanie")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M792'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Odmeny")>
    Public ReadOnly Property M792 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M792"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' The code comparison is equality, not a prefix match, so rows coded 'M187' or 'M18700' do not
    ''' count toward M1870.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1870", "M1870 Dohoda o BČ/PČ")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1870'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Základná mzda")>
    Public ReadOnly Property M1870 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M1870"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Like M1870, this total is grouped under "Položky Základná mzda", so both sit beside M787 and
    ''' M179 in the grid.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1873", "M1873 Náhrada odmeny z dohody")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1873'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Základná mzda")>
    Public ReadOnly Property M1873 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M1873"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' The default caption here has no code prefix, unlike its neighbours, but the resource key and
    ''' the alias still use 'M2870'.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2870", "Dohoda o PČ na výkon sezónnej práce")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2870'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Základná mzda")>
    Public ReadOnly Property M2870 As Decimal
        Get
            ' The guard and cast are copied unchanged into every property; a change to the pattern
            ' has to be repeated in each one.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2870"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' The underscore is part of the code literal, so only rows whose Kod is exactly 'M2_710' are
    ''' summed.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_710", "M2_710 Konkurenčná klauzula")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_710'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_710 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_710"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Grouped under "Položky Odmeny" together with M792.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_250", "M2_250 Odmena volebná komisia")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_250'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Odmeny")>
    Public ReadOnly Property M2_250 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_250"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Summed like the others; the property does not compare the amount with any wage limit, it
    ''' only totals the stored rows.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M179", "M179 Dopl.Do min.mzdy")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M179'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Základná mzda")>
    Public ReadOnly Property M179 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M179"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' M2_803, M2_804, M2_812, M2_8022 and M2_805 are separate columns, each summing only its own
    ''' code; no property here adds them together.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_803", "M2_803 ZP BPD zamestnanca")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_803'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_803 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_803"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Ciastka is summed as stored, so a row with a negative amount lowers the total, e.g. 50.00
    ''' and -20.00 give 30.00.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_801", "M2_801 Vrátene poist.z predch.rokov")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_801'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_801 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_801"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_804", "M2_804 NP BPD zamestnanca")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_804'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_804 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_804"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_812", "M2_812 SP BPD zamestnanca")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_812'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_812 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_812"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' The code has four digits after the underscore; a row coded 'M2_802' does not match.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_8022", "M2_8022 IP BPD zamestnanca")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_8022'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_8022 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_8022"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_805", "M2_805 PvN BPD zamestnanca")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_805'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_805 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_805"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Like every alias here it depends on Mesiac and Rok of this record, so a yearly item only
    ''' shows in the month whose rows carry it.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_903", "M2_903 Ročné zúčt. ZP zamestnanec")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_903'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_903 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_903"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' DDSZamnecSpolu below subtracts this alias by name, so renaming DDSVratZNec also requires
    ''' changing that expression.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DDSVratZNec", "DDSVratZNec Vrátenie príspevku DDS zamestnanec")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'DDSVratZNec'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property DDSVratZNec As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("DDSVratZNec"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Instead of joining rows, this alias subtracts DDSVratZNec from DDSZamestnanec, e.g. 30.00
    ''' minus a returned 10.00 gives 20.00; when nothing was returned the result equals
    ''' DDSZamestnanec.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DDSZamnecSpolu", "DDS zamestnanec spolu")>
    <PersistentAlias("DDSZamestnanec - DDSVratZNec")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property DDSZamnecSpolu As Decimal
        Get
            ' The guard is needed here too, since evaluating this alias also evaluates the
            ' DDSVratZNec join it refers to.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("DDSZamnecSpolu"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Reads the stored total for code 'M9123'; the property itself computes no tax, it only adds
    ''' the matching rows.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M9123", "M9123 Zaklad mesacnej dane")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M9123'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M9123 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M9123"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M964", "M964 Ročné zúčtovanie dane")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M964'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M964 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M964"), Decimal)
        End Get
    End Property    'obsahuje Rocne zuctovanie Dane, preto sa nemoze pouzit M9641

    ''' <summary>
    ''' M2_964 and M3_964 share the default caption "Daňový bonus z RZD" but sum different codes, so
    ''' they are two distinct columns that can hold different values.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_964", "M2_964 Daňový bonus z RZD")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_964'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_964 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_964"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Only the code literal and property name separate this from M2_964; keep the alias,
    ''' EvaluateAlias argument and resource key in step when editing.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_964", "M3_964 Daňový bonus z RZD")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_964'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M3_964 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M3_964"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_965", "M2_965 Zamestnanecká prémia")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_965'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_965 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_965"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_966", "M2_966 Daňový bonus na zapl.úroky")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_966'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2_966 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2_966"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' M804 and M805 are independent totals; a period with rows of both codes shows each amount in
    ''' its own column.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M804", "M804 Riadna záloha")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M804'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M804 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M804"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M805", "M805 Mimoriadna záloha")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M805'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M805 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M805"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Sums code 'M130' only; the sign depends on how Ciastka was stored in the rows.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M130", "M130 Zrážky odbory")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M130'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M130 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M130"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' M970, M971 and M972 each follow the standard pattern under "Položky Iné" and differ only in
    ''' the code they match.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M970", "M970 Zmätky")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M970'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M970 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M970"), Decimal)
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M971", "M971 Škody")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M971'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M971 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M971"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Worked case: three M972 rows of 3.50, 3.50 and 4.00 in the same period give 11.00.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M972", "M972 Stravné")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M972'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M972 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M972"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' The last total of this set; a new payroll code is added by copying this block and changing
    ''' the code in the alias, the EvaluateAlias argument, the resource key and the property name
    ''' together.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2100", "M2100 Príspevok na rekreáciu")>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2100'].Sum(Ciastka)")>
    <ShowInGrid(InGrid.Ano), GroupField("Položky Iné")>
    Public ReadOnly Property M2100 As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CType(EvaluateAlias("M2100"), Decimal)
        End Get
    End Property

End Class
