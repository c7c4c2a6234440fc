' Adds read-only Decimal columns to tPamMzdyVypocet, each totalling the Ciastka of
' tPamMzdyVypocetPolozky rows that share this record's PracPomer, Mesiac and Rok and carry one
' payroll item code. Every property declares its total as an XPO PersistentAlias free join, so the
' same expression can be used in criteria and queries. Its getter calls EvaluateAlias with its own
' name to compute the value for the loaded object. Each getter first checks
' Uow.AplikaciaDataEcoSun and returns 0 when it is Nothing, without evaluating anything. The
' properties fall into two regions whose GroupField labels keep premium items apart from wage
' supplements, and DXDisplayName reads each caption from the EcoSunDataRes resources under a key
' equal to the item code.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports System.ComponentModel

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun


#Region "Položky prémie"

    ''' <summary>
    ''' In the free join, names without ^ belong to the joined tPamMzdyVypocetPolozky row and names
    ''' with ^. belong to this record. A row matches when its PracovnyPomer equals this PracPomer,
    ''' its Mesiac and Rok equal this record's, and its MzdovaPolozka has Kod 'M803'. Example: two
    ''' matching rows with Ciastka 120.50 and 30 give 150.50, while a row with the same code but the
    ''' next month is left out.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M803", "M803 Prémie"),
     PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M803'].Sum(Ciastka)"), ShowInGrid(),
     GroupField("Položky Prémie")>
    Public ReadOnly Property M803 As Decimal
        Get
            ' EvaluateAlias finds the expression by property name, so this string must stay equal
            ' to the property name, or evaluation breaks. If mixes an Integer 0 with the Object
            ' result, and the value is converted to Decimal on return; should the evaluation yield
            ' Nothing, that conversion gives 0.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M803"))
        End Get
    End Property

    ''' <summary>
    ''' Same shape as M803 with only the Kod literal changed; each code gets its own property, so a
    ''' row coded M8032 never counts toward M803 and the reverse.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M8032", "M8032 Prémie z tržby"),
     PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M8032'].Sum(Ciastka)"), ShowInGrid(),
     GroupField("Položky Prémie")>
    Public ReadOnly Property M8032 As Decimal
        Get
            ' A zero here cannot tell a missing AplikaciaDataEcoSun apart from a period that has
            ' no M8032 rows.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M8032"))
        End Get
    End Property

    ''' <summary>
    ''' The alias sums Ciastka as stored and applies no sign of its own to this reduction item, so
    ''' any sign convention lives in the item rows themselves.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M8039", "M8039 Krátenie prémií"),
     PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M8039'].Sum(Ciastka)"), ShowInGrid(),
     GroupField("Položky Prémie")>
    Public ReadOnly Property M8039 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M8039"))
        End Get
    End Property

    ''' <summary>
    ''' Codes are compared as whole strings with equality, so M2_0111 does not pick up rows coded
    ''' M0111 or M2_01110.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_0111", "M2_0111 Úkolová prémia"),
     PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_0111'].Sum(Ciastka)"), ShowInGrid(),
     GroupField("Položky Prémie")>
    Public ReadOnly Property M2_0111 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_0111"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_0112", "M2_0112 Výkonnostná prémia"),
     PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_0112'].Sum(Ciastka)"), ShowInGrid(),
     GroupField("Položky Prémie")>
    Public ReadOnly Property M2_0112 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_0112"))
        End Get
    End Property

    ''' <summary>
    ''' Adding another premium column means copying this block and changing the Kod literal, the
    ''' EvaluateAlias string, the property name and the resource key together.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_0113", "M2_0113 Osobitná prémia"),
     PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_0113'].Sum(Ciastka)"), ShowInGrid(),
     GroupField("Položky Prémie")>
    Public ReadOnly Property M2_0113 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_0113"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_0114", "M2_0114 Nadstavbová prémia"),
    PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_0114'].Sum(Ciastka)"), ShowInGrid(),
    GroupField("Položky Prémie")>
    Public ReadOnly Property M2_0114 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_0114"))
        End Get
    End Property

    ''' <summary>
    ''' Unlike its neighbours, the code here is M2_20115 in the name, the resource key and the Kod
    ''' literal alike; rows coded M2_0115 are not included in this sum.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_20115", "M2_20115 Prítomnostná prémia"),
    PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_20115'].Sum(Ciastka)"), ShowInGrid(),
    GroupField("Položky Prémie")>
    Public ReadOnly Property M2_20115 As Decimal
        Get
            ' The guard and the alias name both repeat the property name exactly, so a rename has
            ' to touch this line as well.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_20115"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_0116", "M2_0116 Dochádzková prémia"),
    PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_0116'].Sum(Ciastka)"), ShowInGrid(),
    GroupField("Položky Prémie")>
    Public ReadOnly Property M2_0116 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_0116"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_0117", "M2_0117 Prémie pauza"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_0117'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M2_0117 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_0117"))
        End Get
    End Property

    ''' <summary>
    ''' Codes from several numbering series share the Položky Prémie group; placement comes from
    ''' this GroupField string, not from the code prefix.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M33186", "M33186 Výkonnostný bonus"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M33186'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M33186 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M33186"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M33196", "M33196 Mechanizačný bonus"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M33196'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M33196 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M33196"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M33206", "M33206 VZV bonus"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M33206'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M33206 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M33206"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M33216", "M33216 Lisovací bonus STW"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M33216'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M33216 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M33216"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M33226", "M33226 Lisovací bonus PIR"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M33226'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M33226 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M33226"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M33236", "M33236 Teamleader bonus"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M33236'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M33236 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M33236"))
        End Get
    End Property

    ''' <summary>
    ''' Each getter runs its own aggregate over the item rows, so a grid that shows every column
    ''' evaluates one sum per column for each record.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M34011", "M34011 Mesačná motivačná odmena"),
   PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M34011'].Sum(Ciastka)"), ShowInGrid(),
   GroupField("Položky Prémie")>
    Public ReadOnly Property M34011 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M34011"))
        End Get
    End Property

    ''' <summary>
    ''' M3311 and M3312 are separate codes with separate sums; a combined figure needs its own alias
    ''' or the two properties added together.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3311", "M3311 Prémia z marže 1"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3311'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Položky Prémie")>
    Public ReadOnly Property M3311 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M3311"))
        End Get
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3312", "M3312 Prémia z marže 2"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3312'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Položky Prémie")>
    Public ReadOnly Property M3312 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M3312"))
        End Get
    End Property


#End Region

#Region "Položky príplatky"

    ''' <summary>
    ''' Supplement items use the same free-join shape as the premiums; only the Kod literal and the
    ''' Príplatky mzdy group label differ.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M808", "M808 Príplatok za riadenie"),
 PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M808'].Sum(Ciastka)"), ShowInGrid(),
 GroupField("Príplatky mzdy")>
    Public ReadOnly Property M808 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M808"))
        End Get
    End Property

    ''' <summary>
    ''' Example: for a record with Mesiac 5, rows coded M1_191 with Ciastka 40 in month 5 and 60 in
    ''' month 6 give M1_191 = 40, because the month condition is part of the join.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_191", "M1_191 Prípl.sťaž a zdr.škod.pr."),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_191'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M1_191 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M1_191"))
        End Get
    End Property

    ''' <summary>
    ''' M809 matches only rows whose code is exactly M809; rows coded M2_809 feed the separate
    ''' M2_809 column further down.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M809", "M809 Príplatok za nepodnikanie"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M809'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M809 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M809"))
        End Get
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M810", "M810 Osobitný príplatok"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M810'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M810 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M810"))
        End Get
    End Property

    ''' <summary>
    ''' M810 and M4810 are different codes even though one is contained in the other; equality
    ''' matching keeps their sums apart.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4810", "M4810 Stabilizačný príplatok"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4810'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M4810 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M4810"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_809", "M2_809 Príplatok-triedny učiteľ"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_809'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M2_809 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_809"))
        End Get
    End Property


    ''' <summary>
    ''' The leading M1_ and M3_ prefixes separate M1_111 from M3_111, so each column sums only rows
    ''' with its own prefix and number.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_111", "M1_111 Príplatok uvádzajúceho PZ a OZ"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_111'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M1_111 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M1_111"))
        End Get
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_111", "M3_111 Príplatok začínajúceho PZ a OZ"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_111'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M3_111 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M3_111"))
        End Get
    End Property


    ''' <summary>
    ''' M1_112 and M2_112 likewise differ only in prefix, and the Kod literal decides which rows
    ''' each one sums.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_112", "M1_112 Príplatok kreditový"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_112'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M1_112 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M1_112"))
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_112", "M2_112 Príplatok za profesijný rozvoj"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_112'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M2_112 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_112"))
        End Get
    End Property

    ''' <summary>
    ''' The resource key is the code alone; the default caption after it is what shows when the
    ''' EcoSunDataRes resources hold no entry under that key.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_113", "M2_113 Príplatok za hodnotenie ped.,odb. zam."),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_113'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M2_113 As Decimal
        Get
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_113"))
        End Get
    End Property


    ''' <summary>
    ''' The GroupField places this column with the supplement columns, whatever its caption says.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_810", "M2_810 Krúžková činnosť"),
PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_810'].Sum(Ciastka)"), ShowInGrid(),
GroupField("Príplatky mzdy")>
    Public ReadOnly Property M2_810 As Decimal
        Get
            ' Like every getter here, this one keeps no field of its own; the value comes from the
            ' alias or from the zero guard each time it is read.
            Return If(Uow.AplikaciaDataEcoSun Is Nothing, 0, EvaluateAlias("M2_810"))
        End Get
    End Property


#End Region

End Class
