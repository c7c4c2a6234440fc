' Stores a block of form fields as DevExpress XPO properties, grouped by the page and row codes
' that their names carry. Each property follows one pattern. A DXDisplayName attribute gives its
' caption through the EcoSunDataRes resources, the getter returns a private backing field, and the
' setter passes the new value through the inherited SetPropertyValue so that change tracking sees
' it. No property here computes, validates or updates another. Sums, ranges and related flags
' therefore stay consistent only if the code that fills them keeps them so.
Imports DevExpress.Xpo
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The attribute's arguments are the owning type, the resource file name, the resource key and
    ''' a fallback caption. DevExpress looks the key up in EcoSunDataRes and shows the last string
    ''' only when no resource entry is found. Each attribute here uses the property name as its key,
    ''' so an entry can be found from the property alone.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R11", "Strana02 33_3.R11 mesiac")>
    Public Property S02r33_3R11 As Boolean
        Get
            ' The getter reads the backing field directly and does no loading or calculation, so a
            ' read returns the field exactly as it stands.
            Return _s02r33_3R11
        End Get
        Set(value As Boolean)
            ' SetPropertyValue receives the field by reference and writes the new value into it.
            ' When the value differs from the old one, it raises the XPO change notification that
            ' marks the object as modified for the next save. NameOf ties the notified name to the
            ' property, so renaming the property cannot leave the notification on an old name. Its
            ' Boolean result is not used here.
            SetPropertyValue(Of Boolean)(NameOf(S02r33_3R11), _s02r33_3R11, value)
        End Set
    End Property

    ''' <summary>
    ''' R11 and R12 finish the twelve month flags of row 33_3. The twelve are independent Booleans,
    ''' so any combination, including all False or all True, is stored as given, and nothing here
    ''' counts them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R12", "Strana02 33_3.R12 mesiac")>
    Public Property S02r33_3R12 As Boolean
        Get
            Return _s02r33_3R12
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_3R12), _s02r33_3R12, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 33_4 has the same shape as row 33_3 and row 34: a name string, the RcPred and RcZa
    ''' strings, a Rok flag and twelve month flags. Code that relies on these shared suffixes across
    ''' rows needs any new row to keep the same naming.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4meno", "Strana02 33_4.Priezvisko a meno")>
    Public Property S02r33_4meno As String
        Get
            Return _s02r33_4meno
        End Get
        Set(value As String)
            ' The String setter takes Nothing, an empty string or text of any length unchanged. No
            ' trimming, case change or length check happens here, so any limit the form imposes
            ' must be applied before assignment.
            SetPropertyValue(Of String)(NameOf(S02r33_4meno), _s02r33_4meno, value)
        End Set
    End Property

    ''' <summary>
    ''' S02r33_4RcPred and S02r33_4RcZa are stored as separate strings. Nothing here joins them or
    ''' checks one against the other, so a caller filling one should fill the other in the same
    ''' step.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4RcPred", "Strana02 33_4.RČ pred lomítkom")>
    Public Property S02r33_4RcPred As String
        Get
            Return _s02r33_4RcPred
        End Get
        Set(value As String)
            ' Keeping these digits as a String preserves leading zeros. An entry of "0123" reads
            ' back as "0123", whereas a numeric type would turn it into 123.
            SetPropertyValue(Of String)(NameOf(S02r33_4RcPred), _s02r33_4RcPred, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4RcZa", "Strana02 33_4.RČ za lomítkom")>
    Public Property S02r33_4RcZa As String
        Get
            Return _s02r33_4RcZa
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(S02r33_4RcZa), _s02r33_4RcZa, value)
        End Set
    End Property

    ''' <summary>
    ''' S02r33_4Rok is not tied to the month flags below it. Setting it to True leaves R01 through
    ''' R12 unchanged, and setting a month does not clear it. A caller that treats the two as
    ''' alternatives must clear the other side itself.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4Rok", "Strana02 33_4.Rok")>
    Public Property S02r33_4Rok As Boolean
        Get
            Return _s02r33_4Rok
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4Rok), _s02r33_4Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Each month flag from R01 to R12 is its own Boolean property rather than a bit in one value.
    ''' Code that needs a month count must test all twelve; for example, R01, R02 and R03 True with
    ''' the rest False gives three.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R01", "Strana02 33_4.R01 mesiac")>
    Public Property S02r33_4R01 As Boolean
        Get
            Return _s02r33_4R01
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R01), _s02r33_4R01, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R02", "Strana02 33_4.R02 mesiac")>
    Public Property S02r33_4R02 As Boolean
        Get
            Return _s02r33_4R02
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R02), _s02r33_4R02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R03", "Strana02 33_4.R03 mesiac")>
    Public Property S02r33_4R03 As Boolean
        Get
            Return _s02r33_4R03
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R03), _s02r33_4R03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R04", "Strana02 33_4.R04 mesiac")>
    Public Property S02r33_4R04 As Boolean
        Get
            Return _s02r33_4R04
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R04), _s02r33_4R04, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R05", "Strana02 33_4.R05 mesiac")>
    Public Property S02r33_4R05 As Boolean
        Get
            Return _s02r33_4R05
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R05), _s02r33_4R05, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R06", "Strana02 33_4.R06 mesiac")>
    Public Property S02r33_4R06 As Boolean
        Get
            Return _s02r33_4R06
        End Get
        Set(value As Boolean)
            ' Each month flag goes through SetPropertyValue on its own. Switching six months from
            ' False to True therefore raises six separate change notifications rather than one.
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R06), _s02r33_4R06, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R07", "Strana02 33_4.R07 mesiac")>
    Public Property S02r33_4R07 As Boolean
        Get
            Return _s02r33_4R07
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R07), _s02r33_4R07, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R08", "Strana02 33_4.R08 mesiac")>
    Public Property S02r33_4R08 As Boolean
        Get
            Return _s02r33_4R08
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R08), _s02r33_4R08, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R09", "Strana02 33_4.R09 mesiac")>
    Public Property S02r33_4R09 As Boolean
        Get
            Return _s02r33_4R09
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R09), _s02r33_4R09, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R10", "Strana02 33_4.R10 mesiac")>
    Public Property S02r33_4R10 As Boolean
        Get
            Return _s02r33_4R10
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R10), _s02r33_4R10, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R11", "Strana02 33_4.R11 mesiac")>
    Public Property S02r33_4R11 As Boolean
        Get
            Return _s02r33_4R11
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R11), _s02r33_4R11, value)
        End Set
    End Property

    ''' <summary>
    ''' R12 closes the 33_4 month group. The next property, S02r33_a, is not part of either month
    ''' group.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_4R12", "Strana02 33_4.R12 mesiac")>
    Public Property S02r33_4R12 As Boolean
        Get
            Return _s02r33_4R12
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_4R12), _s02r33_4R12, value)
        End Set
    End Property

    ''' <summary>
    ''' S02r33_a is a standalone flag. Its setter neither reads nor changes any 33_3 or 33_4 field.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_a", "Strana02 33_a.Ďalšie deti")>
    Public Property S02r33_a As Boolean
        Get
            Return _s02r33_a
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_a), _s02r33_a, value)
        End Set
    End Property

    ''' <summary>
    ''' The caption of S02r33_uplatnujem cites a paragraph reference, but the property only stores
    ''' the tick. No rule tied to that reference is applied when it changes.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_uplatnujem", "Strana02 33_uplatnujem postup §33ods8")>
    Public Property S02r33_uplatnujem As Boolean
        Get
            Return _s02r33_uplatnujem
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r33_uplatnujem), _s02r33_uplatnujem, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 34 reuses the 33_4 shape (name, RcPred, RcZa, Rok and twelve months) and adds three more
    ''' flags and one amount. Code written for the 33_4 members alone therefore does not cover all
    ''' of row 34.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34meno", "Strana02 34.Priezvisko a meno")>
    Public Property S02r34meno As String
        Get
            Return _s02r34meno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(S02r34meno), _s02r34meno, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34RcPred", "Strana02 34.RČ pred lomítkom")>
    Public Property S02r34RcPred As String
        Get
            Return _s02r34RcPred
        End Get
        Set(value As String)
            ' Row 34's Rc strings are separate from row 33_4's. The same value entered in both
            ' rows is stored twice, and no duplicate check happens here.
            SetPropertyValue(Of String)(NameOf(S02r34RcPred), _s02r34RcPred, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34RcZa", "Strana02 34.RČ za lomítkom")>
    Public Property S02r34RcZa As String
        Get
            Return _s02r34RcZa
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(S02r34RcZa), _s02r34RcZa, value)
        End Set
    End Property

    ''' <summary>
    ''' As in row 33_4, the Rok flag of row 34 and its month flags are stored independently, so both
    ''' can be True together.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34Rok", "Strana02 34.Rok")>
    Public Property S02r34Rok As Boolean
        Get
            Return _s02r34Rok
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34Rok), _s02r34Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' R01 to R12 of row 34 line up by suffix with those of rows 33_3 and 33_4. For example, R05 is
    ''' the fifth month flag in each row, which lets the rows be compared month by month.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R01", "Strana02 34.R01 mesiac")>
    Public Property S02r34R01 As Boolean
        Get
            Return _s02r34R01
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R01), _s02r34R01, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R02", "Strana02 34.R02 mesiac")>
    Public Property S02r34R02 As Boolean
        Get
            Return _s02r34R02
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R02), _s02r34R02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R03", "Strana02 34.R03 mesiac")>
    Public Property S02r34R03 As Boolean
        Get
            Return _s02r34R03
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R03), _s02r34R03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R04", "Strana02 34.R04 mesiac")>
    Public Property S02r34R04 As Boolean
        Get
            Return _s02r34R04
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R04), _s02r34R04, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R05", "Strana02 34.R05 mesiac")>
    Public Property S02r34R05 As Boolean
        Get
            Return _s02r34R05
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R05), _s02r34R05, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R06", "Strana02 34.R06 mesiac")>
    Public Property S02r34R06 As Boolean
        Get
            Return _s02r34R06
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R06), _s02r34R06, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R07", "Strana02 34.R07 mesiac")>
    Public Property S02r34R07 As Boolean
        Get
            Return _s02r34R07
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R07), _s02r34R07, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R08", "Strana02 34.R08 mesiac")>
    Public Property S02r34R08 As Boolean
        Get
            Return _s02r34R08
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R08), _s02r34R08, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R09", "Strana02 34.R09 mesiac")>
    Public Property S02r34R09 As Boolean
        Get
            Return _s02r34R09
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R09), _s02r34R09, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R10", "Strana02 34.R10 mesiac")>
    Public Property S02r34R10 As Boolean
        Get
            Return _s02r34R10
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R10), _s02r34R10, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R11", "Strana02 34.R11 mesiac")>
    Public Property S02r34R11 As Boolean
        Get
            Return _s02r34R11
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R11), _s02r34R11, value)
        End Set
    End Property

    ''' <summary>
    ''' R12 ends the row 34 month group. The flags that follow describe row 34 as a whole rather
    ''' than a month.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34R12", "Strana02 34.R12 mesiac")>
    Public Property S02r34R12 As Boolean
        Get
            Return _s02r34R12
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34R12), _s02r34R12, value)
        End Set
    End Property

    ''' <summary>
    ''' S02r34podalaDP, S02r34rocneZuctovanie and S02r34zakladDane are three independent Booleans.
    ''' Nothing here makes them exclusive, so any number of them can be True at once.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34podalaDP", "Strana02 34.druhá osoba podala DP")>
    Public Property S02r34podalaDP As Boolean
        Get
            Return _s02r34podalaDP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34podalaDP), _s02r34podalaDP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34rocneZuctovanie", "Strana02 34.ročné zúčtovanie preddavkov")>
    Public Property S02r34rocneZuctovanie As Boolean
        Get
            Return _s02r34rocneZuctovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34rocneZuctovanie), _s02r34rocneZuctovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' S02r34zakladDane is a Boolean, although it shares a name stem with the Decimal
    ''' S02r34aZakladDane below. The two are separate values, and ticking this flag neither fills
    ''' nor clears the amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34zakladDane", "Strana02 34.základ dane")>
    Public Property S02r34zakladDane As Boolean
        Get
            Return _s02r34zakladDane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S02r34zakladDane), _s02r34zakladDane, value)
        End Set
    End Property

    ''' <summary>
    ''' The amount is a Decimal, so a value like 1234.56 keeps its cents exactly. The setter does
    ''' not round, so any rounding to whole units the form needs must happen before assignment.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r34aZakladDane", "Strana02 34a.Základ dane")>
    Public Property S02r34aZakladDane As Decimal
        Get
            Return _s02r34aZakladDane
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S02r34aZakladDane), _s02r34aZakladDane, value)
        End Set
    End Property

    ''' <summary>
    ''' S03r35danovyBonus is stored apart from the amount, the month count and the dates that
    ''' follow. Setting it to False does not reset any of them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r35danovyBonus", "Strana03 35.uplatňujem daňový bonus")>
    Public Property S03r35danovyBonus As Boolean
        Get
            Return _s03r35danovyBonus
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S03r35danovyBonus), _s03r35danovyBonus, value)
        End Set
    End Property

    ''' <summary>
    ''' There is no sign check on this amount, so a negative value is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r35zaplateneUroky", "Strana03 35.zaplatené úroky")>
    Public Property S03r35zaplateneUroky As Decimal
        Get
            Return _s03r35zaplateneUroky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03r35zaplateneUroky), _s03r35zaplateneUroky, value)
        End Set
    End Property

    ''' <summary>
    ''' The month count is an Integer with no range check, so 0, 13 or -1 are all stored as given.
    ''' It is not derived from any month flags, so three True month flags and a count of 5 can exist
    ''' together.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r35mesiace", "Strana03 35.počet mesiacov")>
    Public Property S03r35mesiace As Integer
        Get
            Return _s03r35mesiace
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(S03r35mesiace), _s03r35mesiace, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so these properties cannot hold Nothing. Assigning Nothing in Visual
    ''' Basic stores Date.MinValue, midnight on 1 January of year 1, and callers must treat that
    ''' value as the empty case.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r35datumUveru", "Strana03 35.dátum úročenia úveru")>
    Public Property S03r35datumUveru As Date
        Get
            Return _s03r35datumUveru
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(S03r35datumUveru), _s03r35datumUveru, value)
        End Set
    End Property

    ''' <summary>
    ''' The two dates are independent. Nothing checks their order, so a caller that needs one to
    ''' fall before the other has to check it before assigning.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r35datumZmluvaUver", "Strana03 35.dátum uzavretia zmluvy o úvere na bývanie ")>
    Public Property S03r35datumZmluvaUver As Date
        Get
            Return _s03r35datumZmluvaUver
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(S03r35datumZmluvaUver), _s03r35datumZmluvaUver, value)
        End Set
    End Property

    ''' <summary>
    ''' S03r036 holds a total exactly as it is assigned. It is not summed from other properties
    ''' here.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r036", "Strana03 036.úhrn príjmov od všetkých zamestnávateľov")>
    Public Property S03r036 As Decimal
        Get
            Return _s03r036
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03r036), _s03r036, value)
        End Set
    End Property

    ''' <summary>
    ''' S03r036a is not checked against S03r036, so a value larger than S03r036 is accepted.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r036a", "Strana03 036.a z toho dohody")>
    Public Property S03r036a As Decimal
        Get
            Return _s03r036a
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03r036a), _s03r036a, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r037", "Strana03 037.úhrn povinného poistného")>
    Public Property S03r037 As Decimal
        Get
            Return _s03r037
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03r037), _s03r037, value)
        End Set
    End Property

    ''' <summary>
    ''' S03r038's caption names r36 minus r37, but the setter stores whatever it receives, and no
    ''' other setter recomputes it. With S03r036 = 12000 and S03r037 = 1600, code following the
    ''' caption would assign 10400. Changing either input later leaves S03r038 at its old value
    ''' until it is reassigned.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03r038", "Strana03 038.Základ dane čiastkový (r36-r37)")>
    Public Property S03r038 As Decimal
        Get
            Return _s03r038
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03r038), _s03r038, value)
        End Set
    End Property

    ''' <summary>
    ''' Table 1 stores each row as a prijmy and vydavky pair of Decimals named S03tab1rNN. No
    ''' difference or total is computed here: prijmy 5000 and vydavky 1500 stay as two values, and a
    ''' result of 3500 is held by neither property.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r01prijmy", "Strana03 Tabuľka1 r01 príjmy")>
    Public Property S03tab1r01prijmy As Decimal
        Get
            Return _s03tab1r01prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r01prijmy), _s03tab1r01prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r01vydavky", "Strana03 Tabuľka1 r01 výdavky")>
    Public Property S03tab1r01vydavky As Decimal
        Get
            Return _s03tab1r01vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r01vydavky), _s03tab1r01vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r02prijmy", "Strana03 Tabuľka1 r02 príjmy")>
    Public Property S03tab1r02prijmy As Decimal
        Get
            Return _s03tab1r02prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r02prijmy), _s03tab1r02prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r02vydavky", "Strana03 Tabuľka1 r02 výdavky")>
    Public Property S03tab1r02vydavky As Decimal
        Get
            Return _s03tab1r02vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r02vydavky), _s03tab1r02vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r03prijmy", "Strana03 Tabuľka1 r03 príjmy")>
    Public Property S03tab1r03prijmy As Decimal
        Get
            Return _s03tab1r03prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r03prijmy), _s03tab1r03prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r03vydavky", "Strana03 Tabuľka1 r03 výdavky")>
    Public Property S03tab1r03vydavky As Decimal
        Get
            Return _s03tab1r03vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r03vydavky), _s03tab1r03vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r04prijmy", "Strana03 Tabuľka1 r04 príjmy")>
    Public Property S03tab1r04prijmy As Decimal
        Get
            Return _s03tab1r04prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r04prijmy), _s03tab1r04prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r04vydavky", "Strana03 Tabuľka1 r04 výdavky")>
    Public Property S03tab1r04vydavky As Decimal
        Get
            Return _s03tab1r04vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r04vydavky), _s03tab1r04vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r05prijmy", "Strana03 Tabuľka1 r05 príjmy")>
    Public Property S03tab1r05prijmy As Decimal
        Get
            Return _s03tab1r05prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r05prijmy), _s03tab1r05prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r05vydavky", "Strana03 Tabuľka1 r05 výdavky")>
    Public Property S03tab1r05vydavky As Decimal
        Get
            Return _s03tab1r05vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r05vydavky), _s03tab1r05vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Each table cell is a separate persistent property with its own stored value and change
    ''' notification. Reading a whole row therefore means reading both members of its pair.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r06prijmy", "Strana03 Tabuľka1 r06 príjmy")>
    Public Property S03tab1r06prijmy As Decimal
        Get
            Return _s03tab1r06prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r06prijmy), _s03tab1r06prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r06vydavky", "Strana03 Tabuľka1 r06 výdavky")>
    Public Property S03tab1r06vydavky As Decimal
        Get
            Return _s03tab1r06vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r06vydavky), _s03tab1r06vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r07prijmy", "Strana03 Tabuľka1 r07 príjmy")>
    Public Property S03tab1r07prijmy As Decimal
        Get
            Return _s03tab1r07prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r07prijmy), _s03tab1r07prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r07vydavky", "Strana03 Tabuľka1 r07 výdavky")>
    Public Property S03tab1r07vydavky As Decimal
        Get
            Return _s03tab1r07vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r07vydavky), _s03tab1r07vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r08prijmy", "Strana03 Tabuľka1 r08 príjmy")>
    Public Property S03tab1r08prijmy As Decimal
        Get
            Return _s03tab1r08prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r08prijmy), _s03tab1r08prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r08vydavky", "Strana03 Tabuľka1 r08 výdavky")>
    Public Property S03tab1r08vydavky As Decimal
        Get
            Return _s03tab1r08vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r08vydavky), _s03tab1r08vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r09prijmy", "Strana03 Tabuľka1 r09 príjmy")>
    Public Property S03tab1r09prijmy As Decimal
        Get
            Return _s03tab1r09prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r09prijmy), _s03tab1r09prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r09vydavky", "Strana03 Tabuľka1 r09 výdavky")>
    Public Property S03tab1r09vydavky As Decimal
        Get
            Return _s03tab1r09vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r09vydavky), _s03tab1r09vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Each block differs from its neighbours only in the row number used in the property name, the
    ''' resource key and the caption. NameOf checks only the property name, so when a block is
    ''' copied the key and caption strings have to be changed by hand to match.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r10prijmy", "Strana03 Tabuľka1 r10 príjmy")>
    Public Property S03tab1r10prijmy As Decimal
        Get
            Return _s03tab1r10prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r10prijmy), _s03tab1r10prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r10vydavky", "Strana03 Tabuľka1 r10 výdavky")>
    Public Property S03tab1r10vydavky As Decimal
        Get
            Return _s03tab1r10vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r10vydavky), _s03tab1r10vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r11prijmy", "Strana03 Tabuľka1 r11 príjmy")>
    Public Property S03tab1r11prijmy As Decimal
        Get
            Return _s03tab1r11prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r11prijmy), _s03tab1r11prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r11vydavky", "Strana03 Tabuľka1 r11 výdavky")>
    Public Property S03tab1r11vydavky As Decimal
        Get
            Return _s03tab1r11vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r11vydavky), _s03tab1r11vydavky, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r12prijmy", "Strana03 Tabuľka1 r12 príjmy")>
    Public Property S03tab1r12prijmy As Decimal
        Get
            Return _s03tab1r12prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r12prijmy), _s03tab1r12prijmy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r12vydavky", "Strana03 Tabuľka1 r12 výdavky")>
    Public Property S03tab1r12vydavky As Decimal
        Get
            Return _s03tab1r12vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r12vydavky), _s03tab1r12vydavky, value)
        End Set
    End Property

    ''' <summary>
    ''' S03tab1r13prijmy follows the same pattern as the rows above it and, like them, stores zero
    ''' and negative amounts unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S03tab1r13prijmy", "Strana03 Tabuľka1 r13 príjmy")>
    Public Property S03tab1r13prijmy As Decimal
        Get
            Return _s03tab1r13prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S03tab1r13prijmy), _s03tab1r13prijmy, value)
        End Set
    End Property

End Class
