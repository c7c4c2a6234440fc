' Adds the page 12, 13 and 14 fields of the tDanovePriznanieVykazJU form to the persistent class.
' Each field is a read/write property over its own underscore-prefixed backing field. Every getter
' returns that field unchanged. Every setter goes through SetPropertyValue, which compares the
' incoming value with the stored one, writes it through the by-reference holder and raises the
' change notification only when the two differ. That notification is how the session and bound
' editors learn that the object changed and needs saving. The accessors do no computing or
' validation, so rules that tie fields together are not enforced here.
Imports System.Data.Linq.Mapping
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

#Region "Strana 12 osobitné záznamy"

    ''' <summary>
    ''' Opens the six "osobitné záznamy" strings: the 153a pair (RCpred, RCza) and the 153b group
    ''' (Meno, Priezvisko, RCpred, RCza). DXDisplayName names the EcoSunDataRes resource and the key
    ''' to look up, and its last argument is the caption used when that key cannot be resolved. All
    ''' six share the same fallback caption, so without resources they can be told apart only by
    ''' property name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153aRCpred", "Strana12 osobitné záznamy")>
    Public Property s12r153aRCpred As String
        Get
            ' Returns the backing field as stored, with no trimming or defaulting. A value that
            ' was never set comes back as whatever the field holds, which for a String can be
            ' Nothing.
            Return _s12r153aRCpred
        End Get
        Set(value As String)
            ' The first argument must match the property name exactly, because it is the name the
            ' change notification reports. If the property is renamed and this literal is not,
            ' editors bound to the new name stop refreshing, and nothing in the compiler catches
            ' it.
            SetPropertyValue("s12r153aRCpred", _s12r153aRCpred, value)
        End Set
    End Property

    ''' <summary>
    ''' Second half of the 153a pair. It is set independently of s12r153aRCpred, so nothing here
    ''' requires both to be filled or keeps them consistent with each other.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153aRCza", "Strana12 osobitné záznamy")>
    Public Property s12r153aRCza As String
        Get
            Return _s12r153aRCza
        End Get
        Set(value As String)
            SetPropertyValue("s12r153aRCza", _s12r153aRCza, value)
        End Set
    End Property


    ''' <summary>
    ''' The 153b group repeats the 153a pair and adds name and surname strings in front of it. All
    ''' four are plain strings, with no length or format limit applied in this class.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153bMeno", "Strana12 osobitné záznamy")>
    Public Property s12r153bMeno As String
        Get
            Return _s12r153bMeno
        End Get
        Set(value As String)
            SetPropertyValue("s12r153bMeno", _s12r153bMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from s12r153bMeno. Code that builds a full name has to join the two
    ''' itself, because no combined property exists here.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153bPriezvisko", "Strana12 osobitné záznamy")>
    Public Property s12r153bPriezvisko As String
        Get
            Return _s12r153bPriezvisko
        End Get
        Set(value As String)
            SetPropertyValue("s12r153bPriezvisko", _s12r153bPriezvisko, value)
        End Set
    End Property

    ''' <summary>
    ''' The 153b counterpart of s12r153aRCpred, with the same pass-through getter and
    ''' change-notifying setter.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153bRCpred", "Strana12 osobitné záznamy")>
    Public Property s12r153bRCpred As String
        Get
            Return _s12r153bRCpred
        End Get
        Set(value As String)
            SetPropertyValue("s12r153bRCpred", _s12r153bRCpred, value)
        End Set
    End Property

    ''' <summary>
    ''' The last of the six 153 fields. After it, the page 12 rows z1 to z6 begin.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153bRCza", "Strana12 osobitné záznamy")>
    Public Property s12r153bRCza As String
        Get
            Return _s12r153bRCza
        End Get
        Set(value As String)
            SetPropertyValue("s12r153bRCza", _s12r153bRCza, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 1 of six identically shaped rows (z1 to z6), each with seven fields: four strings (stat,
    ''' paragraf, odstavec, pismeno) followed by three Decimals (prijmy, vydavky, zToho). That makes
    ''' 6 × 7 = 42 properties. A change to the layout of one row has to be repeated in the other
    ''' five to keep them parallel.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z1stat", "Strana12 r1.stat")>
    Public Property s12z1stat As String
        Get
            Return _s12z1stat
        End Get
        Set(value As String)
            SetPropertyValue("s12z1stat", _s12z1stat, value)
        End Set
    End Property

    ''' <summary>
    ''' A String rather than a number, so a value such as "5a" can be stored as typed. Any ordering
    ''' or numeric comparison is left to the consumer.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z1paragraf", "Strana12 r1.paragraf")>
    Public Property s12z1paragraf As String
        Get
            Return _s12z1paragraf
        End Get
        Set(value As String)
            SetPropertyValue("s12z1paragraf", _s12z1paragraf, value)
        End Set
    End Property

    ''' <summary>
    ''' Same handling as s12z1paragraf: free text, not parsed or validated.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z1odstavec", "Strana12 r1.odstavec")>
    Public Property s12z1odstavec As String
        Get
            Return _s12z1odstavec
        End Get
        Set(value As String)
            SetPropertyValue("s12z1odstavec", _s12z1odstavec, value)
        End Set
    End Property

    ''' <summary>
    ''' The last of row 1's four text fields. The Decimal fields of the row follow.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z1pismeno", "Strana12 r1.pismeno")>
    Public Property s12z1pismeno As String
        Get
            Return _s12z1pismeno
        End Get
        Set(value As String)
            SetPropertyValue("s12z1pismeno", _s12z1pismeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal stores base-10 values exactly, so amounts such as 0.10 add up without binary
    ''' rounding drift. Decimal equality ignores trailing zeros. As a result, setting 100.00 when
    ''' 100 is stored compares equal and raises no change notification.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z1prijmy", "Strana12 r1.príjmy")>
    Public Property s12z1prijmy As Decimal
        Get
            Return _s12z1prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z1prijmy", _s12z1prijmy, value)
        End Set
    End Property

    ''' <summary>
    ''' Held separately from s12z1prijmy. No difference or total is derived here, so anything shown
    ''' as income minus expenses is computed elsewhere from these two values.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z1vydavky", "Strana12 r1.výdavky")>
    Public Property s12z1vydavky As Decimal
        Get
            Return _s12z1vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z1vydavky", _s12z1vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' The "z toho" (of which) part is not checked against s12z1prijmy or s12z1vydavky. A value
    ''' larger than either is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z1zToho", "Strana12 r1.z toho")>
    Public Property s12z1zToho As Decimal
        Get
            Return _s12z1zToho
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z1zToho", _s12z1zToho, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 2 starts here. It has the same seven fields and types as row 1, with z2 in every name
    ''' and resource key.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z2stat", "Strana12 r2. štát")>
    Public Property s12z2stat As String
        Get
            Return _s12z2stat
        End Get
        Set(value As String)
            SetPropertyValue("s12z2stat", _s12z2stat, value)
        End Set
    End Property

    ''' <summary>
    ''' The literal passed to SetPropertyValue carries the row number. Copying a row block without
    ''' updating it would make row 2 report row 1's name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z2paragraf", "Strana12 r2.paragraf")>
    Public Property s12z2paragraf As String
        Get
            Return _s12z2paragraf
        End Get
        Set(value As String)
            SetPropertyValue("s12z2paragraf", _s12z2paragraf, value)
        End Set
    End Property

    ''' <summary>
    ''' Free-text subsection for row 2, handled the same way as s12z1odstavec.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z2odstavec", "Strana12 r2.odstavec")>
    Public Property s12z2odstavec As String
        Get
            Return _s12z2odstavec
        End Get
        Set(value As String)
            SetPropertyValue("s12z2odstavec", _s12z2odstavec, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 2's letter field, the last text field before the row's amounts.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z2pismeno", "Strana12 r2.písmeno")>
    Public Property s12z2pismeno As String
        Get
            Return _s12z2pismeno
        End Get
        Set(value As String)
            SetPropertyValue("s12z2pismeno", _s12z2pismeno, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 2 income. Like every Decimal here, it reads as whatever the backing field holds until it
    ''' is set.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z2prijmy", "Strana12 r2.príjmy")>
    Public Property s12z2prijmy As Decimal
        Get
            Return _s12z2prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z2prijmy", _s12z2prijmy, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 2 expenses, independent of s12z2prijmy. No sum across rows z1 to z6 is kept in this
    ''' class.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z2vydavky", "Strana12 r2.vydavky")>
    Public Property s12z2vydavky As Decimal
        Get
            Return _s12z2vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z2vydavky", _s12z2vydavky, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 2's "z toho" amount, with no bound relative to the row's other two amounts.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z2zToho", "Strana12 r2.z toho")>
    Public Property s12z2zToho As Decimal
        Get
            Return _s12z2zToho
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z2zToho", _s12z2zToho, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 3 begins, following the same seven-field pattern.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z3stat", "Strana12 r3.štát")>
    Public Property s12z3stat As String
        Get
            Return _s12z3stat
        End Get
        Set(value As String)
            SetPropertyValue("s12z3stat", _s12z3stat, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 3's paragraph text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z3paragraf", "Strana12 r3.paragraf")>
    Public Property s12z3paragraf As String
        Get
            Return _s12z3paragraf
        End Get
        Set(value As String)
            SetPropertyValue("s12z3paragraf", _s12z3paragraf, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 3's subsection text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z3odstavec", "Strana12 r3.odstavec")>
    Public Property s12z3odstavec As String
        Get
            Return _s12z3odstavec
        End Get
        Set(value As String)
            SetPropertyValue("s12z3odstavec", _s12z3odstavec, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 3's letter text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z3pismeno", "Strana12 r3.písmeno")>
    Public Property s12z3pismeno As String
        Get
            Return _s12z3pismeno
        End Get
        Set(value As String)
            SetPropertyValue("s12z3pismeno", _s12z3pismeno, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 3 income as an exact Decimal.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z3prijmy", "Strana12 r3.príjmy")>
    Public Property s12z3prijmy As Decimal
        Get
            Return _s12z3prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z3prijmy", _s12z3prijmy, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 3 expenses.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z3vydavky", "Strana12 r3.výdavky")>
    Public Property s12z3vydavky As Decimal
        Get
            Return _s12z3vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z3vydavky", _s12z3vydavky, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 3's "z toho" amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z3zToho", "Strana12 r3.z toho")>
    Public Property s12z3zToho As Decimal
        Get
            Return _s12z3zToho
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z3zToho", _s12z3zToho, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 4 begins. The blank line that follows is the only layout difference from the other rows.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z4stat", "Strana12 r4.štát")>
    Public Property s12z4stat As String
        Get
            Return _s12z4stat
        End Get
        Set(value As String)
            SetPropertyValue("s12z4stat", _s12z4stat, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 4's paragraph text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z4paragraf", "Strana12 r4.paragraf")>
    Public Property s12z4paragraf As String
        Get
            Return _s12z4paragraf
        End Get
        Set(value As String)
            SetPropertyValue("s12z4paragraf", _s12z4paragraf, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 4's subsection text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z4odstavec", "Strana12 r4.odstavec")>
    Public Property s12z4odstavec As String
        Get
            Return _s12z4odstavec
        End Get
        Set(value As String)
            SetPropertyValue("s12z4odstavec", _s12z4odstavec, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 4's letter text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z4pismeno", "Strana12 r4.písmeno")>
    Public Property s12z4pismeno As String
        Get
            Return _s12z4pismeno
        End Get
        Set(value As String)
            SetPropertyValue("s12z4pismeno", _s12z4pismeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 4 income.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z4prijmy", "Strana12 r4.príjmy")>
    Public Property s12z4prijmy As Decimal
        Get
            Return _s12z4prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z4prijmy", _s12z4prijmy, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 4 expenses.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z4vydavky", "Strana12 r4.výdavky")>
    Public Property s12z4vydavky As Decimal
        Get
            Return _s12z4vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z4vydavky", _s12z4vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 4's "z toho" amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z4zToho", "Strana12 r4.z toho")>
    Public Property s12z4zToho As Decimal
        Get
            Return _s12z4zToho
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z4zToho", _s12z4zToho, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 5 begins.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z5stat", "Strana12 r5.štát")>
    Public Property s12z5stat As String
        Get
            Return _s12z5stat
        End Get
        Set(value As String)
            SetPropertyValue("s12z5stat", _s12z5stat, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 5's paragraph text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z5paragraf", "Strana12 r5.paragraf")>
    Public Property s12z5paragraf As String
        Get
            Return _s12z5paragraf
        End Get
        Set(value As String)
            SetPropertyValue("s12z5paragraf", _s12z5paragraf, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 5's subsection text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z5odstavec", "Strana12 r5.odstavec")>
    Public Property s12z5odstavec As String
        Get
            Return _s12z5odstavec
        End Get
        Set(value As String)
            SetPropertyValue("s12z5odstavec", _s12z5odstavec, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 5's letter text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z5pismeno", "Strana12 r5.písmeno")>
    Public Property s12z5pismeno As String
        Get
            Return _s12z5pismeno
        End Get
        Set(value As String)
            SetPropertyValue("s12z5pismeno", _s12z5pismeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 5 income.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z5prijmy", "Strana12 r5.príjmy")>
    Public Property s12z5prijmy As Decimal
        Get
            Return _s12z5prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z5prijmy", _s12z5prijmy, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 5 expenses.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z5vydavky", "Strana12 r5.výdavky")>
    Public Property s12z5vydavky As Decimal
        Get
            Return _s12z5vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z5vydavky", _s12z5vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 5's "z toho" amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z5zToho", "Strana12 r5.z toho")>
    Public Property s12z5zToho As Decimal
        Get
            Return _s12z5zToho
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z5zToho", _s12z5zToho, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 6, the last of the rows. With it the page 12 properties total 6 + 42 = 48.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z6stat", "Strana12 r6.štát")>
    Public Property s12z6stat As String
        Get
            Return _s12z6stat
        End Get
        Set(value As String)
            SetPropertyValue("s12z6stat", _s12z6stat, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 6's paragraph text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z6paragraf", "Strana12 r6.paragraf")>
    Public Property s12z6paragraf As String
        Get
            Return _s12z6paragraf
        End Get
        Set(value As String)
            SetPropertyValue("s12z6paragraf", _s12z6paragraf, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 6's subsection text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z6odstavec", "Strana12 r6.odstavec")>
    Public Property s12z6odstavec As String
        Get
            Return _s12z6odstavec
        End Get
        Set(value As String)
            SetPropertyValue("s12z6odstavec", _s12z6odstavec, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 6's letter text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z6pismeno", "Strana12 r6.písmeno")>
    Public Property s12z6pismeno As String
        Get
            Return _s12z6pismeno
        End Get
        Set(value As String)
            SetPropertyValue("s12z6pismeno", _s12z6pismeno, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 6 income.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z6prijmy", "Strana12 r6.príjmy")>
    Public Property s12z6prijmy As Decimal
        Get
            Return _s12z6prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z6prijmy", _s12z6prijmy, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 6 expenses.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z6vydavky", "Strana12 r6.výdavky")>
    Public Property s12z6vydavky As Decimal
        Get
            Return _s12z6vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z6vydavky", _s12z6vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 6's "z toho" amount, the last page 12 property.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12z6zToho", "Strana12 r6.z toho")>
    Public Property s12z6zToho As Decimal
        Get
            Return _s12z6zToho
        End Get
        Set(value As Decimal)
            SetPropertyValue("s12z6zToho", _s12z6zToho, value)
        End Set
    End Property


#End Region

#Region "Strana 13 Rekreačné a návrh na vrátenie a vyrovnanie"

    ''' <summary>
    ''' Page 13 begins with this flag. The property name starts with a capital S and its field with
    ''' a lowercase s. SetPropertyValue is given the property name, because that is what listeners
    ''' match on.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13rekreacia", "Strana13 Uplatňuje príspevok na rekreáciu")>
    Public Property S13rekreacia As Boolean
        Get
            Return _s13rekreacia
        End Get
        Set(value As Boolean)
            SetPropertyValue("S13rekreacia", _s13rekreacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from S13rekreacia. Clearing the flag does not reset this amount, so a stale value
    ''' can remain after the flag is turned off unless a caller zeroes it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13rekreaciaSuma", "Strana13 Uplatňujem príspevok na rekreáciu - výška príspevku")>
    Public Property S13rekreaciaSuma As Decimal
        Get
            Return _s13rekreaciaSuma
        End Get
        Set(value As Decimal)
            SetPropertyValue("S13rekreaciaSuma", _s13rekreaciaSuma, value)
        End Set
    End Property


    ''' <summary>
    ''' A count held as a Decimal, so a fractional value is accepted without complaint. Converting
    ''' to a whole number is left to whoever reads it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13pocetPriloh", "Strana13 Počet príloh")>
    Public Property S13pocetPriloh As Decimal
        Get
            Return _s13pocetPriloh
        End Get
        Set(value As Decimal)
            SetPropertyValue("S13pocetPriloh", _s13pocetPriloh, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so this property cannot hold an empty state. Assigning Nothing in VB
    ''' stores Date.MinValue, which consumers must treat as "not filled".
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13datumVyhlasenia", "Strana13 Dátum vyhlásenia")>
    Public Property S13datumVyhlasenia As Date
        Get
            Return _s13datumVyhlasenia
        End Get
        Set(value As Date)
            SetPropertyValue("S13datumVyhlasenia", _s13datumVyhlasenia, value)
        End Set
    End Property

    ''' <summary>
    ''' One of three independent Boolean requests (bonus, interest, overpayment). Nothing here makes
    ''' them exclusive, so any combination, including all three, can be stored.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13vyplatitDanovyBonus", "Strana13 Vyplatiť daňový bonus")>
    Public Property S13vyplatitDanovyBonus As Boolean
        Get
            Return _s13vyplatitDanovyBonus
        End Get
        Set(value As Boolean)
            SetPropertyValue("S13vyplatitDanovyBonus", _s13vyplatitDanovyBonus, value)
        End Set
    End Property

    ''' <summary>
    ''' The property name uses a capital V while its field uses lowercase s13 with a capital V. The
    ''' literal again follows the property name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13VyplatitUroky", "Strana13 Vyplatiť zaplatené úroky")>
    Public Property S13VyplatitUroky As Boolean
        Get
            Return _s13VyplatitUroky
        End Get
        Set(value As Boolean)
            SetPropertyValue("S13VyplatitUroky", _s13VyplatitUroky, value)
        End Set
    End Property

    ''' <summary>
    ''' The field is _s13vratitPreplatok with a lowercase v, while the property and the notification
    ''' name use VratitPreplatok. The notification name does not have to match the field's spelling.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13VratitPreplatok", "Strana13 Vrátiť preplatok")>
    Public Property S13VratitPreplatok As Boolean
        Get
            Return _s13vratitPreplatok
        End Get
        Set(value As Boolean)
            SetPropertyValue("S13VratitPreplatok", _s13vratitPreplatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed as the eDpfoSposobPlatby enum, so the value is constrained by that type and not by
    ''' free text. The setter accepts any value of it without further checks.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13sposobPlatby", "Strana13 Spôsob platby")>
    Public Property S13sposobPlatby As eDpfoSposobPlatby
        Get
            Return _s13sposobPlatby
        End Get
        Set(value As eDpfoSposobPlatby)
            SetPropertyValue("S13sposobPlatby", _s13sposobPlatby, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain String with no format or checksum check. It is independent of
    ''' S13sposobPlatby, so changing the payment method leaves any earlier IBAN in place.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13platbaIBAN", "Strana13 Spôsob platby IBAN")>
    Public Property S13platbaIBAN As String
        Get
            Return _s13platbaIBAN
        End Get
        Set(value As String)
            SetPropertyValue("S13platbaIBAN", _s13platbaIBAN, value)
        End Set
    End Property


    ''' <summary>
    ''' A separate non-nullable Date. Like S13datumVyhlasenia, it has no empty state, and it is not
    ''' compared with the other page 13 dates.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13datumPodpisu", "Strana13 Dátum podpisu")>
    Public Property S13datumPodpisu As Date
        Get
            Return _s13datumPodpisu
        End Get
        Set(value As Date)
            SetPropertyValue("S13datumPodpisu", _s13datumPodpisu, value)
        End Set
    End Property

    ''' <summary>
    ''' The last page 13 field. It has the same Date handling, and nothing here orders it relative
    ''' to S13datumPodpisu.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S13datumDanovnik", "Strana13 Dátum daňovník")>
    Public Property S13datumDanovnik As Date
        Get
            Return _s13datumDanovnik
        End Get
        Set(value As Date)
            SetPropertyValue("S13datumDanovnik", _s13datumDanovnik, value)
        End Set
    End Property


#End Region

#Region "Strana 14 Príloha par30c"

    ''' <summary>
    ''' Page 14 begins. The project number is stored as a Decimal, so it can hold a fractional
    ''' value, and leading zeros typed into it are not kept.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14projektCislo", "Strana14 Príloha par30c Projekt číslo")>
    Public Property S14projektCislo As Decimal
        Get
            Return _s14projektCislo
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14projektCislo", _s14projektCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' A count held as a Decimal. It is not checked against S14projektCislo or the number of filled
    ''' rows below.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14pocetProjektov", "Strana14 Príloha par30c Počet projektov")>
    Public Property S14pocetProjektov As Decimal
        Get
            Return _s14pocetProjektov
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14pocetProjektov", _s14pocetProjektov, value)
        End Set
    End Property


    ''' <summary>
    ''' A single Date with no empty state. Assigning Nothing stores Date.MinValue.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumRealizacie", "Strana14 Príloha par30c Dátum realizácie")>
    Public Property S14datumRealizacie As Date
        Get
            Return _s14datumRealizacie
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumRealizacie", _s14datumRealizacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r01 opens with a from/to date pair (s01). The setters do not require Od to fall before
    ''' Do, so a reversed range is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr01s01Od", "Strana14 Príloha par30c r01 dátum od")>
    Public Property S14datumr01s01Od As Date
        Get
            Return _s14datumr01s01Od
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr01s01Od", _s14datumr01s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Closing date of the r01 range, set independently of S14datumr01s01Od.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr01s01Do", "Strana14 Príloha par30c r01 dátum do")>
    Public Property S14datumr01s01Do As Date
        Get
            Return _s14datumr01s01Do
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr01s01Do", _s14datumr01s01Do, value)
        End Set
    End Property

    ''' <summary>
    ''' Column s02 of row r01. The amount is not derived from the row's dates.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r01s02narok", "Strana14 Príloha par30c r01 s02 výška nároku")>
    Public Property S14r01s02narok As Decimal
        Get
            Return _s14r01s02narok
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14r01s02narok", _s14r01s02narok, value)
        End Set
    End Property

    ''' <summary>
    ''' Column s03 of row r01. It is not bounded by S14r01s02narok, so a value above the s02 amount
    ''' is stored without error.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r01s03odpocet", "Strana14 Príloha par30c r01 s03 časť odpočítavaná")>
    Public Property S14r01s03odpocet As Decimal
        Get
            Return _s14r01s03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14r01s03odpocet", _s14r01s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r02 repeats r01's layout: a date pair, then the s02 and s03 amounts.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr02s01Od", "Strana14 Príloha par30c r02 dátum od")>
    Public Property S14datumr02s01Od As Date
        Get
            Return _s14datumr02s01Od
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr02s01Od", _s14datumr02s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r02's closing date, with no ordering check against its start.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr02s01Do", "Strana14 Príloha par30c r02 dátum do")>
    Public Property S14datumr02s01Do As Date
        Get
            Return _s14datumr02s01Do
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr02s01Do", _s14datumr02s01Do, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r02's s02 amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r02s02narok", "Strana14 Príloha par30c r02 s02 výška nároku")>
    Public Property S14r02s02narok As Decimal
        Get
            Return _s14r02s02narok
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14r02s02narok", _s14r02s02narok, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r02's s03 amount, not bounded by the s02 column.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r02s03odpocet", "Strana14 Príloha par30c r02 s03 časť odpočítavaná")>
    Public Property S14r02s03odpocet As Decimal
        Get
            Return _s14r02s03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14r02s03odpocet", _s14r02s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r03 starts with the same date pair.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr03s01Od", "Strana14 Príloha par30c r03 dátum od")>
    Public Property S14datumr03s01Od As Date
        Get
            Return _s14datumr03s01Od
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr03s01Od", _s14datumr03s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r03's closing date.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr03s01Do", "Strana14 Príloha par30c r03 dátum do")>
    Public Property S14datumr03s01Do As Date
        Get
            Return _s14datumr03s01Do
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr03s01Do", _s14datumr03s01Do, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r03's s02 amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r03s02narok", "Strana14 Príloha par30c r03 s02 výška nároku")>
    Public Property S14r03s02narok As Decimal
        Get
            Return _s14r03s02narok
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14r03s02narok", _s14r03s02narok, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r03's s03 amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r03s03odpocet", "Strana14 Príloha par30c r03 s03 časť odpočítavaná")>
    Public Property S14r03s03odpocet As Decimal
        Get
            Return _s14r03s03odpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue("S14r03s03odpocet", _s14r03s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r04's start date. Row r04 carries only its s01 date pair.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr04s01Od", "Strana14 Príloha par30c r04 dátum od")>
    Public Property S14datumr04s01Od As Date
        Get
            Return _s14datumr04s01Od
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr04s01Od", _s14datumr04s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r04's closing date, the final property. Like every date above, it is stored without a
    ''' range check.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr04s01Do", "Strana14 Príloha par30c r04 dátum do")>
    Public Property S14datumr04s01Do As Date
        Get
            Return _s14datumr04s01Do
        End Get
        Set(value As Date)
            SetPropertyValue("S14datumr04s01Do", _s14datumr04s01Do, value)
        End Set
    End Property


#End Region

End Class
