' Adds read-only payroll totals to tPamMzdyVypocet, each declared as an XPO PersistentAlias
' expression and computed by evaluating that expression against the current object. The group
' totals join tPamMzdyVypocetPolozky rows that share this record's PracPomer, Mesiac and Rok, keep
' those whose MzdovaPolozka.Skupina equals one code, and sum their Ciastka. The day counts join
' tPamDochadzka rows on the same three keys and count those with any chosen absence field set. The
' remaining properties add or subtract group totals and other properties of the class, so changing
' a group alias shifts every expression that names it. Most getters first check
' Uow.AplikaciaDataEcoSun and return zero when it is Nothing; the others evaluate unconditionally.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

#Region " Premenné "
#End Region
#Region " Vlastnosti "

    ''' <summary>
    ''' Free join: inside the brackets, bare names belong to the joined tPamMzdyVypocetPolozky row
    ''' and names prefixed with ^ belong to this record, so only items for the same PracovnyPomer,
    ''' Mesiac and Rok whose wage item has Skupina 30 are summed. The aggregate is taken from the
    ''' alias text, so its name must match the string passed to EvaluateAlias below.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 30].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriplatkySpolu", "Priplatky spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property PriplatkySpolu As Decimal
        Get
            ' When AplikaciaDataEcoSun is not set, the expression is not evaluated, and Nothing
            ' converted to Decimal makes the property return 0. Every guarded getter in this class
            ' follows the same pattern.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            ' With no matching items, Sum yields no value, and CDec of Nothing gives 0. An empty
            ' month therefore reads as 0 rather than failing.
            Return CDec(MyBase.EvaluateAlias("PriplatkySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Same join and keys as PriplatkySpolu; only the Skupina code differs (40). Items whose wage
    ''' item carries another code fall into none of these sums.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 40].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PremieSpolu", "Prémie spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property PremieSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("PremieSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 50 total. OdmenyBezRocnych and OdmenyOstatne are derived from this value, so
    ''' changing the code here changes both.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 50].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdmenySpolu", "Odmeny spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property OdmenySpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("OdmenySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Adds three individual item properties instead of filtering by group, so items outside those
    ''' three are not included even if they belong to Skupina 50.
    ''' </summary>
    <PersistentAlias("M6186+M186+M3500")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Odmeny", "Odmeny")>
    <GroupField("Položky Odmeny")>
    Public ReadOnly Property Odmeny As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("Odmeny"))
        End Get
    End Property

    ''' <summary>
    ''' Subtracts M173 from the Skupina 50 total. For example, OdmenySpolu 500 and M173 200 give 200
    ''' subtracted from 500, a result of 300.
    ''' </summary>
    <PersistentAlias("OdmenySpolu-M173")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdmenyBezRocnych", "Odmeny mimo ročných")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property OdmenyBezRocnych As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("OdmenyBezRocnych"))
        End Get
    End Property

    ''' <summary>
    ''' Removes every separately tracked kind of bonus from the Skupina 50 total, leaving the
    ''' remainder. For example, 1000 total minus Odmeny 300 and KvartalneOdmenySpolu 200, with the
    ''' other terms at 0, gives 500. The result goes negative if the subtracted parts exceed the
    ''' group total.
    ''' </summary>
    <PersistentAlias("OdmenySpolu-Odmeny-KvartalneOdmenySpolu-RocneOdmeny-M3_173-M3_273-OdmenaKonatel-M034-OdmenyFonduVeduceho")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdmenyOstatne", "Ostatné odmeny")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property OdmenyOstatne As Decimal
        Get
            ' No AplikaciaDataEcoSun check, so the alias is always evaluated.
            Return CDec(MyBase.EvaluateAlias("OdmenyOstatne"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 60 total. OstatneNahradyPoly subtracts specific items from this value.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 60].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NahradySpolu", "Náhrady spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property NahradySpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("NahradySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 70 total. OstatneInePrijmy and OstatneInePrijmyPoly are both computed as this value
    ''' minus different sets of parts.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 70].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "InePrijmySpolu", "Iné príjmy spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property InePrijmySpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("InePrijmySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Sum of four item properties. OstatneInePrijmy subtracts this sum from InePrijmySpolu.
    ''' </summary>
    <PersistentAlias("M2_196+M2_1962+M2_197+M2_297")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PodielyNaZisku", "Podiely na zisku")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property PodielyNaZisku As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("PodielyNaZisku"))
        End Get
    End Property

    ''' <summary>
    ''' Sum of two item properties. OstatneInePrijmy also subtracts this sum.
    ''' </summary>
    <PersistentAlias("M7_300+M7_310")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Benefity", "Benefity")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property Benefity As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("Benefity"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 70 remainder after the named income kinds are removed. For example, InePrijmySpolu
    ''' 1000 minus PodielyNaZisku 100, Benefity 50 and OdchodneSpolu 200, with the other terms at 0,
    ''' gives 650.
    ''' </summary>
    <PersistentAlias("InePrijmySpolu-PodielyNaZisku-Benefity-JubileaSpolu-Odstupne-OdchodneSpolu")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OstatneInePrijmy", "Ostatné príjmy II")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property OstatneInePrijmy As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("OstatneInePrijmy"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 80 total, filtered and summed the same way as the other group totals.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 80].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepenaznePlnenieSpolu", "Nepeňažné plnenie spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property NepenaznePlnenieSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("NepenaznePlnenieSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 90 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 90].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrijmySfSpolu", "Príjmy zo SF spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property PrijmySfSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("PrijmySfSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 100 total. This sums item amounts and is separate from the day counts, which read
    ''' tPamDochadzka.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 100].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepritomnostSpolu", "Neprítomnosť spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property NepritomnostSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("NepritomnostSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 110 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 110].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VydavkySpolu", "Výdavky spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property VydavkySpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("VydavkySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 120 total. The property name contains diacritics, and the EvaluateAlias string must
    ''' repeat it exactly, accents included.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 120].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NáhradyPríjmuSpolu", "Náhrady príjmu spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property NáhradyPríjmuSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("NáhradyPríjmuSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 130 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 130].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DohodySpolu", "Dohody spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property DohodySpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("DohodySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 140 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 140].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OsobitnePolSpolu", "Osobitné položky spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property OsobitnePolSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("OsobitnePolSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 150 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 150].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RocneZuctovanieSpolu", "Ročné zúčtovanie spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property RocneZuctovanieSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("RocneZuctovanieSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 160 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 160].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OpravnePolSpolu", "Opravné položky spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property OpravnePolSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("OpravnePolSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 170 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 170].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZmenaEvStavuSpolu", "ZmenaEvStavu spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property ZmenaEvStavuSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("ZmenaEvStavuSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 700 total. It is an independent sum over items with that code and is not built from
    ''' the smaller group totals.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 700].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HrubaMzdaSpolu", "Hrubá mzda spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property HrubaMzdaSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("HrubaMzdaSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 800 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 800].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZmluvaSpolu", "Zmluva spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property ZmluvaSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("ZmluvaSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 900 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 900].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MimoMzdySpolu", "Mimo mzdy spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property MimoMzdySpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("MimoMzdySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 950 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 950].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZalohySpolu", "Zálohy spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property ZalohySpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("ZalohySpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 1000 total.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 1000].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "IbaVypocitaneSpolu", "Iba vypočítané spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property IbaVypocitaneSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("IbaVypocitaneSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Skupina 1010 total, the highest code filtered in this class.
    ''' </summary>
    <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 1010].Sum(Ciastka)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VypocitanaCasovaSpolu", "Vypočítané časové spolu")>
    <GroupField("Skupiny mzdy")>
    Public ReadOnly Property VypocitanaCasovaSpolu As Decimal
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CDec(MyBase.EvaluateAlias("VypocitanaCasovaSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Counts attendance rows, not amounts. A row is counted once when any of the three fields is
    ''' nonzero, so a row with both Materske and OtcovskeMaterske set still adds 1. Here the joined
    ''' row's key is named PracPomer, not PracovnyPomer.
    ''' </summary>
    <PersistentAlias("[<tPamDochadzka>][^.PracPomer = PracPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And (Materske <> 0 Or OtcovskeMaterske <> 0 Or OtcovskeBezDavky <> 0)].Count()")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MaterskePracDni", "Materske v prac. dni")>
    <GroupField("Špeciálne položky")>
    Public ReadOnly Property MaterskePracDni As Integer
        Get
            ' For an Integer property, Return Nothing yields 0, matching the result of counting no
            ' rows.
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CInt(MyBase.EvaluateAlias("MaterskePracDni"))
        End Get
    End Property

    ''' <summary>
    ''' Counts rows for this month and employment in which RodicovskaDovolenka is nonzero.
    ''' </summary>
    <PersistentAlias("[<tPamDochadzka>][^.PracPomer = PracPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And RodicovskaDovolenka <> 0].Count()")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RodicovskaPracDni", "Rodičovská dov. v prac. dni")>
    <GroupField("Špeciálne položky")>
    Public ReadOnly Property RodicovskaPracDni As Integer
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CInt(MyBase.EvaluateAlias("RodicovskaPracDni"))
        End Get
    End Property

    ''' <summary>
    ''' A row is counted once if any of the five sickness or injury fields is nonzero. For example,
    ''' three rows with Nemoc set and one with PracovnyUraz set give 4.
    ''' </summary>
    <PersistentAlias("[<tPamDochadzka>][^.PracPomer = PracPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And (Nemoc <> 0 Or NemocBezNP <> 0 Or NemocKratenieNP <> 0 Or NepracovnyUraz <> 0 Or PracovnyUraz <> 0)].Count()")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NemocPracDni", "Nemoc v prac. dni")>
    <GroupField("Špeciálne položky")>
    Public ReadOnly Property NemocPracDni As Integer
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CInt(MyBase.EvaluateAlias("NemocPracDni"))
        End Get
    End Property

    ''' <summary>
    ''' Same single-count rule across the five Osetrovne variants.
    ''' </summary>
    <PersistentAlias("[<tPamDochadzka>][^.PracPomer = PracPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And (Osetrovne <> 0 Or OsetrovneBezObmedzenia <> 0 Or OsetrovneOd11dna <> 0 Or Osetrovne14Dni <> 0 Or Osetrovne90Dni <> 0)].Count()")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OsetrovnePracDni", "O3etrovné v prac. dni")>
    <GroupField("Špeciálne položky")>
    Public ReadOnly Property OsetrovnePracDni As Integer
        Get
            If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
            Return CInt(MyBase.EvaluateAlias("OsetrovnePracDni"))
        End Get
    End Property

    ''' <summary>
    ''' Subtracts five item properties from DoplnkyMzdySpolu to leave the remaining wage components.
    ''' </summary>
    <PersistentAlias("DoplnkyMzdySpolu-M801-M1_501-M4501-M179-M2_149")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OstatneMzdyPoly", "Ostatné mzdove zložky")>
    <GroupField("Špeciálne položky")>
    Public ReadOnly Property OstatneMzdyPoly() As Decimal
        Get
            ' Evaluated without the AplikaciaDataEcoSun check.
            Return CDec(MyBase.EvaluateAlias("OstatneMzdyPoly"))
        End Get
    End Property

    ''' <summary>
    ''' Differs from OstatnePriplatky only by also subtracting M1_191. For equal inputs, this value
    ''' is lower by M1_191's amount, for example 40 against 50 when M1_191 is 10.
    ''' </summary>
    <PersistentAlias("PriplatkySpolu-M808-M1_191-M148-M2148-M149-M147-M2_147-M1471-M2_1471-M037-M151-M3_151-M153-M3153")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OstatnePriplatkyPoly", "Ostatné príplatky")>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property OstatnePriplatkyPoly() As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("OstatnePriplatkyPoly"))
        End Get
    End Property

    ''' <summary>
    ''' The Skupina 30 total minus the listed supplement items. M1_191 stays included here.
    ''' </summary>
    <PersistentAlias("PriplatkySpolu-M808-M148-M2148-M149-M147-M2_147-M1471-M2_1471-M037-M151-M3_151-M153-M3153")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OstatnePriplatky", "Ostatné príplatky (A5)")>
    <GroupField("Príplatky mzdy")>
    Public ReadOnly Property OstatnePriplatky() As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("OstatnePriplatky"))
        End Get
    End Property

    ''' <summary>
    ''' Subtracts M168 and M2_168 individually, which together make up OdchodneSpolu.
    ''' OstatneInePrijmy subtracts the same amount through that property.
    ''' </summary>
    <PersistentAlias("InePrijmySpolu-M1750-M1751-M176-M168-M2_168")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OstatneInePrijmyPoly", "Ostatné príjmy")>
    <GroupField("Položky Iné")>
    Public ReadOnly Property OstatneInePrijmyPoly() As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("OstatneInePrijmyPoly"))
        End Get
    End Property

    ''' <summary>
    ''' The Skupina 60 total minus six specific compensation items. The remainder is whatever group
    ''' 60 holds outside them.
    ''' </summary>
    <PersistentAlias("NahradySpolu-M142-M146-M2_1462-M2_1464-M150-M3_1464")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OstatneNahradyPoly", "Ostatné náhrady")>
    <GroupField("Položky Iné")>
    Public ReadOnly Property OstatneNahradyPoly() As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("OstatneNahradyPoly"))
        End Get
    End Property

    ''' <summary>
    ''' A plain sum of twenty hour properties. No join or group filter is used, so an hour item
    ''' outside this list is not counted.
    ''' </summary>
    <PersistentAlias("M2_627+M2_637+M2_647+M2_657+M2_667+M3_127+M3_918+M2_714+M3_126+M3_919+M3_659+M578_127+M246_127+M056_127+M528_127+M208_127+M752_127+M442_127+M616_127+M791_127")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodOdpraZahranicieSpolu", "Hodiny odpracované v zahraničí spolu")>
    <GroupField("Položky Hodiny / dni")>
    Public ReadOnly Property HodOdpraZahranicieSpolu As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("HodOdpraZahranicieSpolu"))
        End Get
    End Property

    ''' <summary>
    ''' Defined as M168 plus M2_168. OstatneInePrijmy relies on this sum, so a change here also
    ''' changes that remainder.
    ''' </summary>
    <PersistentAlias("M168+M2_168")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdchodneSpolu", "Odchodné spolu")>
    <GroupField("Položky Iné")>
    Public ReadOnly Property OdchodneSpolu() As Decimal
        Get
            Return CDec(MyBase.EvaluateAlias("OdchodneSpolu"))
        End Get
    End Property

#End Region

End Class
