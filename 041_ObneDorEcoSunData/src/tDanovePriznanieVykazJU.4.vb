' Declares the persistent fields of a tax-return record as XPO properties, grouped into regions
' that follow the pages of the form: a page-3 expense total, page-4 checkbox flags and start/end
' balances, and numbered lines of pages 5 and 6. Every property has the same shape. The getter
' returns a private backing field. The setter passes the property name, that field by reference
' and the new value to XPO's SetPropertyValue, which stores the value and raises the change
' notification the session uses to track edits. None of the properties computes, validates or
' reads another one, so the totals and differences described in the captions have to be filled in
' by whatever code sets the values.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Holds the page-3, table 1, row 13 expense amount. In DXDisplayName the third argument is the
    ''' resource key looked up in EcoSunDataRes and the fourth is the fallback caption. Renaming the
    ''' property leaves the label unchanged, and if the key changes, the matching resource entry
    ''' must change with it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r13vydavky", "Strana03 Tabuľka1 r13 výdavky")>
    Public Property S03tab1r13vydavky As Decimal
        Get
            ' Returns the field directly. A Decimal that was never assigned reads as 0, which
            ' cannot be told apart from an entered zero.
            Return _s03tab1r13vydavky
        End Get
        Set(value As Decimal)
            ' NameOf keeps the notified name tied to the real property. If a literal string
            ' drifted from the property name, change notifications and XPO's modified-member
            ' tracking would point at the wrong member. SetPropertyValue compares the old and new
            ' values and stops when they are equal, so assigning the same amount again does not
            ' mark the object as changed.
            SetPropertyValue(NameOf(S03tab1r13vydavky), _s03tab1r13vydavky, value)
        End Set
    End Property

#Region "Strana 4"
    ''' <summary>
    ''' First of the page-4 Boolean checkboxes. An unset flag reads False, so a new record starts
    ''' with every box unchecked.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04mikrodanovnik", "Strana04 Spĺňam podmienky mikrodaňovníka")>
    Public Property S04mikrodanovnik As Boolean
        Get
            ' The getter only reads the field and does no loading or computation, so bindings and
            ' reports can call it freely.
            Return _s04mikrodanovnik
        End Get
        Set(value As Boolean)
            ' Flags go through SetPropertyValue just as the amounts do, so toggling a checkbox is
            ' tracked for saving like any other field.
            SetPropertyValue(NameOf(S04mikrodanovnik), _s04mikrodanovnik, value)
        End Set
    End Property

    ''' <summary>
    ''' The expense flags are separate properties for each paragraph group: §6 ods. 1 and 2, ods. 3,
    ''' and ods. 4. Nothing here prevents more than one from being True at the same time, so any
    ''' exclusivity between them must be enforced by the code or UI that fills the form.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04vydavkyPar6ods12", "Strana04 Uplatňujem výdavky pri príjmoch §6ods1a2")>
    Public Property S04vydavkyPar6ods12 As Boolean
        Get
            Return _s04vydavkyPar6ods12
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04vydavkyPar6ods12), _s04vydavkyPar6ods12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04vydavkyPar6ods3", "Strana04 Uplatňujem výdavky pri príjmoch §6ods3")>
    Public Property S04vydavkyPar6ods3 As Boolean
        Get
            Return _s04vydavkyPar6ods3
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04vydavkyPar6ods3), _s04vydavkyPar6ods3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04vydavkyPar6ods4", "Strana04 Uplatňujem výdavky pri príjmoch §6ods4")>
    Public Property S04vydavkyPar6ods4 As Boolean
        Get
            Return _s04vydavkyPar6ods4
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04vydavkyPar6ods4), _s04vydavkyPar6ods4, value)
        End Set
    End Property

    ''' <summary>
    ''' The percentage-expense flags cover only §6 ods. 1–2 and ods. 4. They sit apart from the
    ''' plain expense flags, so a record can carry both kinds for the same paragraph.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04vydavkyPercPar6ods12", "Strana04 Uplatňujem výdavky percentom pri príjmoch §6ods1a2")>
    Public Property S04vydavkyPercPar6ods12 As Boolean
        Get
            Return _s04vydavkyPercPar6ods12
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04vydavkyPercPar6ods12), _s04vydavkyPercPar6ods12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04vydavkyPercPar6ods4", "Strana04 Uplatňujem výdavky percentom pri príjmoch §6ods4")>
    Public Property S04vydavkyPercPar6ods4 As Boolean
        Get
            Return _s04vydavkyPercPar6ods4
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04vydavkyPercPar6ods4), _s04vydavkyPercPar6ods4, value)
        End Set
    End Property

    ''' <summary>
    ''' Paid insurance amount. It sits among the page-4 checkboxes but is a Decimal, stored exactly
    ''' as entered with no rounding and no sign check.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04poistne", "Strana04 Preukázateľne zaplatené poistné")>
    Public Property S04poistne As Decimal
        Get
            Return _s04poistne
        End Get
        Set(value As Decimal)
            ' Decimal keeps cent values exact, with no binary rounding, which matters once amounts
            ' are added into form lines.
            SetPropertyValue(NameOf(S04poistne), _s04poistne, value)
        End Set
    End Property

    ''' <summary>
    ''' The exchange-difference flags are four independent Booleans: an uplatňujem pair and an
    ''' ukončujem pair, each split into §6 ods. 1–2 and ods. 3–4. Setting one has no effect on the
    ''' others.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04uplatnujemKRPar6ods12", "Strana04 Uplatňujem kurzové rozdiely pri príjmoch §6ods1a2")>
    Public Property S04uplatnujemKRPar6ods12 As Boolean
        Get
            Return _s04uplatnujemKRPar6ods12
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04uplatnujemKRPar6ods12), _s04uplatnujemKRPar6ods12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04uplatnujemKRPar6ods34", "Strana04 Uplatňujem kurzové rozdiely pri príjmoch §6ods3a4")>
    Public Property S04uplatnujemKRPar6ods34 As Boolean
        Get
            Return _s04uplatnujemKRPar6ods34
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04uplatnujemKRPar6ods34), _s04uplatnujemKRPar6ods34, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04ukoncujemKRPar6ods12", "Strana04 Ukončujem kurzové rozdiely pri príjmoch §6ods1a2")>
    Public Property S04ukoncujemKRPar6ods12 As Boolean
        Get
            Return _s04ukoncujemKRPar6ods12
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04ukoncujemKRPar6ods12), _s04ukoncujemKRPar6ods12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04ukoncujemKRPar6ods34", "Strana04 Ukončujem kurzové rozdiely pri príjmoch §6ods3a4")>
    Public Property S04ukoncujemKRPar6ods34 As Boolean
        Get
            Return _s04ukoncujemKRPar6ods34
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S04ukoncujemKRPar6ods34), _s04ukoncujemKRPar6ods34, value)
        End Set
    End Property


    ''' <summary>
    ''' Table 1a starts here. Each row is stored as a zaciatok/koniec pair of Decimals, which the
    ''' captions describe as the start and end of the period. The pair is not linked, so the change
    ''' between them has to be computed by the reader. For example, a start of 1200 and an end of
    ''' 1500 give a change of 300, and that 300 is not stored anywhere in this class.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar01zaciatok", "Strana04 Tabuľka1a r01 začiatok obdobia")>
    Public Property S04tab1ar01zaciatok As Decimal
        Get
            Return _s04tab1ar01zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar01zaciatok), _s04tab1ar01zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar01koniec", "Strana04 Tabuľka1a r01 koniec obdobia")>
    Public Property S04tab1ar01koniec As Decimal
        Get
            ' The end value raises its own change notification, so setting start and then end
            ' produces two separate notifications.
            Return _s04tab1ar01koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar01koniec), _s04tab1ar01koniec, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 02 repeats the start/end pairing. When copying a block like this to add a row, keep the
    ''' attribute key, the NameOf target and the backing field in step. A setter that names the
    ''' wrong field would silently write into another row's storage.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar02zaciatok", "Strana04 Tabuľka1a r02 začiatok obdobia")>
    Public Property S04tab1ar02zaciatok As Decimal
        Get
            Return _s04tab1ar02zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar02zaciatok), _s04tab1ar02zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar02koniec", "Strana04 Tabuľka1a r02 koniec obdobia")>
    Public Property S04tab1ar02koniec As Decimal
        Get
            Return _s04tab1ar02koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar02koniec), _s04tab1ar02koniec, value)
        End Set
    End Property


    ''' <summary>
    ''' The captions for rows 03 to 06 of table 1a name the balance each row holds (zásoby,
    ''' pohľadávky, záväzky, finančný majetok). The captions for rows 01 and 02 carry no such word.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar03zaciatok", "Strana04 Tabuľka1a r03 zásoby začiatok obdobia")>
    Public Property S04tab1ar03zaciatok As Decimal
        Get
            Return _s04tab1ar03zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar03zaciatok), _s04tab1ar03zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar03koniec", "Strana04 Tabuľka1a r03 zásoby koniec obdobia")>
    Public Property S04tab1ar03koniec As Decimal
        Get
            Return _s04tab1ar03koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar03koniec), _s04tab1ar03koniec, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar04zaciatok", "Strana04 Tabuľka1a r04 pohľadávky začiatok obdobia")>
    Public Property S04tab1ar04zaciatok As Decimal
        Get
            Return _s04tab1ar04zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar04zaciatok), _s04tab1ar04zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar04koniec", "Strana04 Tabuľka1a r04 pohľadávky koniec obdobia")>
    Public Property S04tab1ar04koniec As Decimal
        Get
            Return _s04tab1ar04koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar04koniec), _s04tab1ar04koniec, value)
        End Set
    End Property


    ''' <summary>
    ''' Liabilities are stored as positive Decimals like the asset rows. Any sign convention for
    ''' them exists only in the code that reads these fields.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar05zaciatok", "Strana04 Tabuľka1a r05 záväzky začiatok obdobia")>
    Public Property S04tab1ar05zaciatok As Decimal
        Get
            Return _s04tab1ar05zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar05zaciatok), _s04tab1ar05zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar05koniec", "Strana04 Tabuľka1a r05 záväzky koniec obdobia")>
    Public Property S04tab1ar05koniec As Decimal
        Get
            Return _s04tab1ar05koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar05koniec), _s04tab1ar05koniec, value)
        End Set
    End Property


    ''' <summary>
    ''' Last row pair of table 1a. Its getters and setters follow the same field-and-notification
    ''' pattern as the rows above.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar06zaciatok", "Strana04 Tabuľka1a r06 finančný majetok začiatok obdobia")>
    Public Property S04tab1ar06zaciatok As Decimal
        Get
            Return _s04tab1ar06zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar06zaciatok), _s04tab1ar06zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1ar06koniec", "Strana04 Tabuľka1a r06 finančný majetok koniec obdobia")>
    Public Property S04tab1ar06koniec As Decimal
        Get
            Return _s04tab1ar06koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1ar06koniec), _s04tab1ar06koniec, value)
        End Set
    End Property


    ''' <summary>
    ''' Table 1b repeats the start/end pattern with its own row numbers. S04tab1br01 and S04tab1ar03
    ''' are separate fields even though both captions mention zásoby, and a value entered in one is
    ''' not copied to the other.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1br01zaciatok", "Strana04 Tabuľka1b r01 zásoby začiatok obdobia")>
    Public Property S04tab1br01zaciatok As Decimal
        Get
            Return _s04tab1br01zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1br01zaciatok), _s04tab1br01zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1br01koniec", "Strana04 Tabuľka1b r01 zásoby koniec obdobia")>
    Public Property S04tab1br01koniec As Decimal
        Get
            Return _s04tab1br01koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1br01koniec), _s04tab1br01koniec, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1br02zaciatok", "Strana04 Tabuľka1b r02 pohľadávky začiatok obdobia")>
    Public Property S04tab1br02zaciatok As Decimal
        Get
            Return _s04tab1br02zaciatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1br02zaciatok), _s04tab1br02zaciatok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S04tab1br02koniec", "Strana04 Tabuľka1b r02 pohľadávky zásoby koniec obdobia")>
    Public Property S04tab1br02koniec As Decimal
        Get
            ' Reads the end-of-period value for table 1b row 02. The start and end properties of
            ' this row share only their caption prefix, not any storage.
            Return _s04tab1br02koniec
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S04tab1br02koniec), _s04tab1br02koniec, value)
        End Set
    End Property

#End Region

#Region "Strana 5"
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r039", "Strana05 039.príjmy z tabuľky 1 stĺpec 1 riadok 10")>
    Public Property S05r039 As Decimal
        Get
            Return _s05r039
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r039), _s05r039, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r040", "Strana05 040.výdavky z tabuľky 1 stĺpec 2 riadok 10")>
    Public Property S05r040 As Decimal
        Get
            Return _s05r040
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r040), _s05r040, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r041", "Strana05 041.Základ dane (r39-r40)>0")>
    Public Property S05r041 As Decimal
        Get
            Return _s05r041
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r041), _s05r041, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r042", "Strana05 042.Strata (r39-r40)<0")>
    Public Property S05r042 As Decimal
        Get
            Return _s05r042
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r042), _s05r042, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r043", "Strana05 043.položky zvyšujúce základ dane")>
    Public Property S05r043 As Decimal
        Get
            Return _s05r043
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r043), _s05r043, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r044", "Strana05 044.položky znižujúce základ dane")>
    Public Property S05r044 As Decimal
        Get
            Return _s05r044
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r044), _s05r044, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r045", "Strana05 045.základ dane (r41+r42+r43-r44)>0")>
    Public Property S05r045 As Decimal
        Get
            Return _s05r045
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r045), _s05r045, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r046", "Strana05 046.daňová strata (r41+r42+r43-r44)<0")>
    Public Property S05r046 As Decimal
        Get
            Return _s05r046
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r046), _s05r046, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r047", "Strana05 047.vykázaná daňová strata v roku 2019")>
    Public Property S05r047 As Decimal
        Get
            Return _s05r047
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r047), _s05r047, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r048", "Strana05 048.odpočítaná daňová strata v roku 2019")>
    Public Property S05r048 As Decimal
        Get
            Return _s05r048
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r048), _s05r048, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed DateTime, while S05r050_01rok uses Date. In Visual Basic these are the same
    ''' System.DateTime type, so both behave and persist identically. An unset value reads as
    ''' DateTime.MinValue rather than null.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r049_01rok", "Strana05 049.1Rok daňová strata v roku 2020")>
    Public Property S05r049_01rok As DateTime
        Get
            Return _s05r049_01rok
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(S05r049_01rok), _s05r049_01rok, value)
        End Set
    End Property

    ''' <summary>
    ''' The sub-lines are grouped by the first number in their name, not by their order in the
    ''' class. S05r047_02strata and the two 047 odpocet lines form one group, the 048_ lines form
    ''' the next, then the 049_ lines, and so on.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r047_02strata", "Strana05 047.2vykázaná daňová strata v roku 2020")>
    Public Property S05r047_02strata As Decimal
        Get
            Return _s05r047_02strata
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r047_02strata), _s05r047_02strata, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r047_03odpocet", "Strana05 047.3odpočítaná daňová strata v roku 2020")>
    Public Property S05r047_03odpocet As Decimal
        Get
            Return _s05r047_03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r047_03odpocet), _s05r047_03odpocet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r047_04odpocet", "Strana05 047.4odpočítaná daňová strata v roku 2020")>
    Public Property S05r047_04odpocet As Decimal
        Get
            Return _s05r047_04odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r047_04odpocet), _s05r047_04odpocet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r048_02strata", "Strana05 048.2vykázaná daňová strata v roku 2021")>
    Public Property S05r048_02strata As Decimal
        Get
            Return _s05r048_02strata
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r048_02strata), _s05r048_02strata, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r048_03odpocet", "Strana05 048.3odpočítaná daňová strata v roku 2021")>
    Public Property S05r048_03odpocet As Decimal
        Get
            Return _s05r048_03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r048_03odpocet), _s05r048_03odpocet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r048_04odpocet", "Strana05 048.4odpočítaná daňová strata v roku 2021")>
    Public Property S05r048_04odpocet As Decimal
        Get
            Return _s05r048_04odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r048_04odpocet), _s05r048_04odpocet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r049_02strata", "Strana05 049.2vykázaná daňová strata v roku 2022")>
    Public Property S05r049_02strata As Decimal
        Get
            Return _s05r049_02strata
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r049_02strata), _s05r049_02strata, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r049_03odpocet", "Strana05 049.3odpočítaná daňová strata v roku 2022")>
    Public Property S05r049_03odpocet As Decimal
        Get
            Return _s05r049_03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r049_03odpocet), _s05r049_03odpocet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r049_04odpocet", "Strana05 049.4odpočítaná daňová strata v roku 2022")>
    Public Property S05r049_04odpocet As Decimal
        Get
            Return _s05r049_04odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r049_04odpocet), _s05r049_04odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Year marker for the 050 group. Like S05r049_01rok, it reads as the type's minimum value
    ''' until something assigns it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r050_01rok", "Strana05 050.1Rok daňová strata v roku 2023")>
    Public Property S05r050_01rok As Date
        Get
            Return _s05r050_01rok
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(S05r050_01rok), _s05r050_01rok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r050_02strata", "Strana05 050.2vykázaná daňová strata v roku 2023")>
    Public Property S05r050_02strata As Decimal
        Get
            Return _s05r050_02strata
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r050_02strata), _s05r050_02strata, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r050_03odpocet", "Strana05 050.3odpočítaná daňová strata v roku 2023")>
    Public Property S05r050_03odpocet As Decimal
        Get
            Return _s05r050_03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r050_03odpocet), _s05r050_03odpocet, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r050_04odpocet", "Strana05 050.4odpočítaná daňová strata v roku 2023")>
    Public Property S05r050_04odpocet As Decimal
        Get
            Return _s05r050_04odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r050_04odpocet), _s05r050_04odpocet, value)
        End Set
    End Property


    ''' <summary>
    ''' The 050a lines form an extra group with a strata line and an _04odpocet line but no
    ''' _03odpocet line. The backing field is written with a capital S, but Visual Basic identifiers
    ''' are case-insensitive, so it is the same field as the one in the setter.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r050a_02strata", "Strana05 050.4odpočítaná daňová strata v roku 2024")>
    Public Property S05r050a_02strata As Decimal
        Get
            Return _S05r050a_02strata
        End Get
        Set(value As Decimal)
            ' Because the field name is case-insensitive, this setter writes the same storage the
            ' getter reads.
            SetPropertyValue(NameOf(S05r050a_02strata), _S05r050a_02strata, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r050a_04odpocet", "Strana05 050.4odpočítaná daňová strata v roku 2024")>
    Public Property S05r050a_04odpocet As Decimal
        Get
            Return _s05r050a_04odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r050a_04odpocet), _s05r050a_04odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' The 051_02strata and 051_03odpocet lines are separate from the plain S05r051 line below,
    ''' even though all three carry the number 051.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r051_02strata", "Strana05 051.2vykázaná daňová strata v roku 2022")>
    Public Property S05r051_02strata As Decimal
        Get
            Return _s05r051_02strata
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r051_02strata), _s05r051_02strata, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r051_03odpocet", "Strana05 051.3odpočítaná daňová strata v roku 2022")>
    Public Property S05r051_03odpocet As Decimal
        Get
            Return _s05r051_03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r051_03odpocet), _s05r051_03odpocet, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r051", "Strana05 051.")>
    Public Property S05r051 As Decimal
        Get
            Return _s05r051
        End Get
        Set(value As Decimal)
            ' Uses the same SetPropertyValue path as every other line, so storing an unchanged
            ' value raises no notification.
            SetPropertyValue(NameOf(S05r051), _s05r051, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r052", "Strana05 052.")>
    Public Property S05r052 As Decimal
        Get
            Return _s05r052
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r052), _s05r052, value)
        End Set
    End Property

    ''' <summary>
    ''' The property name begins with a lowercase s, unlike its neighbours. NameOf still matches
    ''' because Visual Basic ignores case, and the resource key uses the same lowercase spelling, so
    ''' change both together if it is renamed.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s05r052a", "Strana05 052a.")>
    Public Property s05r052a As Decimal
        Get
            Return _s05r052a
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(s05r052a), _s05r052a, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r053", "Strana05 053.")>
    Public Property S05r053 As Decimal
        Get
            Return _s05r053
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r053), _s05r053, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r054", "Strana05 054.")>
    Public Property S05r054 As Decimal
        Get
            Return _s05r054
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r054), _s05r054, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r055", "Strana05 055.")>
    Public Property S05r055 As Decimal
        Get
            Return _s05r055
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r055), _s05r055, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S05r054a", "Strana05 054a.")>
    Public Property S05r054a As Decimal
        Get
            Return _s05r054a
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S05r054a), _s05r054a, value)
        End Set
    End Property
#End Region

#Region "Strana 06"
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r056", "Strana06 056.")>
    Public Property S06r056 As Decimal
        Get
            Return _s06r056
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r056), _s06r056, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r057", "Strana06 057.")>
    Public Property S06r057 As Decimal
        Get
            Return _s06r057
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r057), _s06r057, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r058", "Strana06 058.prijmy z tabuľky 1 stĺpec 1 riadok 13")>
    Public Property S06r058 As Decimal
        Get
            Return _s06r058
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r058), _s06r058, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r059", "Strana06 059.výdavky z tabuľky 1 stĺpec 2 riadok 13")>
    Public Property S06r059 As Decimal
        Get
            Return _s06r059
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r059), _s06r059, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r060", "Strana06 060. základ dane (r58-r59).")>
    Public Property S06r060 As Decimal
        Get
            Return _s06r060
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r060), _s06r060, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r061", "Strana06 061. ")>
    Public Property S06r061 As Decimal
        Get
            Return _s06r061
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r061), _s06r061, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r062", "Strana06 062. ")>
    Public Property S06r062 As Decimal
        Get
            Return _s06r062
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r062), _s06r062, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r063", "Strana06 063. ")>
    Public Property S06r063 As Decimal
        Get
            Return _s06r063
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(S06r063), _s06r063, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r064", "Strana06 064. ")>
    Public Property S06r064 As Decimal
        Get
            Return _s06r064
        End Get
        Set(value As Decimal)
            ' Last property of the class. A new page-6 line should follow the same three parts:
            ' the attribute with its resource key, a getter returning the field, and a
            ' SetPropertyValue call whose NameOf matches the property.
            SetPropertyValue(NameOf(S06r064), _s06r064, value)
        End Set
    End Property

#End Region

End Class
