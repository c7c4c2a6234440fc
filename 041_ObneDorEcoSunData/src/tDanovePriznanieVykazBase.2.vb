' Declares the stored fields of tDanovePriznanieVykazBase as XPO persistent properties, grouped by
' the Strana01 to Strana04 prefixes of their default labels. Strana01 holds Boolean flags and
' String address fields, and Strana02 to Strana04 hold Decimal row amounts plus one String note
' and one Date. Each getter returns its private backing field, and each setter passes the new
' value to the inherited SetPropertyValue. That call writes the field and raises a change
' notification under the property's name, so XPO and any bound editors see the object as changed.
' Captions come from DXDisplayName, which looks the key up in the EcoSunDataRes resources and
' falls back to the default text. No accessor computes, validates or touches any other property.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Base
Partial Public Class tDanovePriznanieVykazBase
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The DXDisplayName arguments are the type used for the resource lookup, the resource class
    ''' name EcoSunDataRes, the resource key and the default label. The key repeats the property
    ''' name exactly. Renaming a property therefore also means changing this key, or the caption
    ''' keeps coming from the old entry or from the default text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01_somPlatitel", "Strana01 _platiteľ dane")>
    Public Property S01_somPlatitel As Boolean
        Get
            ' The getter returns the backing field directly, with no conversion or lazy loading. A
            ' Boolean that was never assigned reads as False, so an unticked flag and one that was
            ' never set look the same.
            Return _s01_somPlatitel
        End Get
        Set(value As Boolean)
            ' SetPropertyValue takes the field by reference, so this call is what actually writes
            ' _s01_somPlatitel. The string argument must match the property name exactly, because
            ' it is the name carried by the change notification. A misspelt name would still write
            ' the field but report a change on a different member.
            SetPropertyValue("S01_somPlatitel", _s01_somPlatitel, value)
        End Set
    End Property


    ''' <summary>
    ''' Every Strana01 flag is independent. Setting one never clears or sets another, so any
    ''' combination of True values, including S01_polMinDan and S01_neplatenieMinDan together, can
    ''' be stored.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01_rocnyObrat", "Strana01 _ročný obrat do 500tis")>
    Public Property S01_rocnyObrat As Boolean
        Get
            Return _s01_rocnyObrat
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_rocnyObrat", _s01_rocnyObrat, value)
        End Set
    End Property


    ''' <summary>
    ''' Backing field for S01_polLicencie, declared next to its property. It is False on a new
    ''' object until a value is assigned through the setter.
    ''' </summary>
    Private _s01_polLicencie As Boolean
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01_polLicencie", "Strana01 _polovica licencie")>
    Public Property S01_polLicencie As Boolean
        Get
            Return _s01_polLicencie
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_polLicencie", _s01_polLicencie, value)
        End Set
    End Property


    ''' <summary>
    ''' Like the other flags, this one is only stored and notified. No rule here ties it to
    ''' S01_somPlatitel or to any amount on the later pages.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01_uplatOslobodenie", "Strana01 _uplatnenie oslobodenia")>
    Public Property S01_uplatOslobodenie As Boolean
        Get
            Return _s01_uplatOslobodenie
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_uplatOslobodenie", _s01_uplatOslobodenie, value)
        End Set
    End Property


    ''' <summary>
    ''' S01_polMinDan, S01_neplatenieMinDan and S01_zapocitanieMinDan share the MinDan ending, but
    ''' nothing in their accessors links them. Each is written and reported on its own.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01_polMinDan", "Strana01 polovičná výška minimálnej dane")>
    Public Property S01_polMinDan As Boolean
        Get
            Return _s01_polMinDan
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_polMinDan", _s01_polMinDan, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01_neplatenieMinDan", "Strana01 neplatenie minimálnej dane")>
    Public Property S01_neplatenieMinDan As Boolean
        Get
            Return _s01_neplatenieMinDan
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_neplatenieMinDan", _s01_neplatenieMinDan, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01_zapocitanieMinDan", "Strana01 započítanie minimálnej dane")>
    Public Property S01_zapocitanieMinDan As Boolean
        Get
            Return _s01_zapocitanieMinDan
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_zapocitanieMinDan", _s01_zapocitanieMinDan, value)
        End Set
    End Property


    ''' <summary>
    ''' The Strana01 text fields run from S01r13 to S01r17. The digits after the r in each name
    ''' match the number that opens its default label, and that is how each property lines up with
    ''' its form row.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01r13UlicaPrevadzky", "Strana01 13.Ulica prevádzkarne")>
    Public Property S01r13UlicaPrevadzky As String
        Get
            ' String fields return Nothing until something is assigned. Callers that concatenate,
            ' trim or measure them must handle Nothing as well as text.
            Return _s01r13UlicaPrevadzky
        End Get
        Set(value As String)
            ' The setter applies no trimming, length limit or format check. Whatever text it
            ' receives is the value stored and reported as changed.
            SetPropertyValue("S01r13UlicaPrevadzky", _s01r13UlicaPrevadzky, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01r14supisneCislo", "Strana01 14.Súpisné číslo")>
    Public Property S01r14supisneCislo As String
        Get
            Return _s01r14supisneCislo
        End Get
        Set(value As String)
            SetPropertyValue("S01r14supisneCislo", _s01r14supisneCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' S01r15psc is text, so leading zeros and embedded spaces are kept exactly as typed. Nothing
    ''' here checks its length or its characters.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01r15psc", "Strana01 15.PSČ")>
    Public Property S01r15psc As String
        Get
            Return _s01r15psc
        End Get
        Set(value As String)
            SetPropertyValue("S01r15psc", _s01r15psc, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01r16obec", "Strana01 16.Obec")>
    Public Property S01r16obec As String
        Get
            Return _s01r16obec
        End Get
        Set(value As String)
            SetPropertyValue("S01r16obec", _s01r16obec, value)
        End Set
    End Property


    ''' <summary>
    ''' S01r17pocetPrevadzkarni holds a count as a String, so any arithmetic on it needs parsing by
    ''' the caller. Comparisons are textual, so "3" and " 3" are different values.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01r17pocetPrevadzkarni", "Strana01 17.Počet prevádzkarní")>
    Public Property S01r17pocetPrevadzkarni As String
        Get
            Return _s01r17pocetPrevadzkarni
        End Get
        Set(value As String)
            SetPropertyValue("S01r17pocetPrevadzkarni", _s01r17pocetPrevadzkarni, value)
        End Set
    End Property


    ''' <summary>
    ''' From here on, rows are Decimal, which keeps exact base-10 amounts such as 1250.50 with no
    ''' binary rounding. An unassigned row reads as 0, so a blank row and a row entered as zero
    ''' cannot be told apart.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r100", "Strana02 100.výsledok hospodárenia")>
    Public Property S02r100 As Decimal
        Get
            Return _s02r100
        End Get
        Set(value As Decimal)
            ' Example: setting S02r100 from 0 to 1250.50 stores 1250.50 and raises a change for
            ' "S02r100". Assigning 1250.50 again compares equal, and XPO raises no further change.
            SetPropertyValue("S02r100", _s02r100, value)
        End Set
    End Property


    ''' <summary>
    ''' From S02r110 onward, the default labels carry only the page and row number. Any longer
    ''' caption can only come from the resource entry under the same key.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r110", "Strana02 110")>
    Public Property S02r110 As Decimal
        Get
            Return _s02r110
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r110", _s02r110, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r130", "Strana02 130")>
    Public Property S02r130 As Decimal
        Get
            Return _s02r130
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r130", _s02r130, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r140", "Strana02 140")>
    Public Property S02r140 As Decimal
        Get
            Return _s02r140
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r140", _s02r140, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r150", "Strana02 150")>
    Public Property S02r150 As Decimal
        Get
            Return _s02r150
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r150", _s02r150, value)
        End Set
    End Property


    ''' <summary>
    ''' Row numbers step by ten with gaps, for example no 160 between S02r150 and S02r170. Adding a
    ''' row means adding a matching property, backing field, attribute key and SetPropertyValue name
    ''' together.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r170", "Strana02 170")>
    Public Property S02r170 As Decimal
        Get
            Return _s02r170
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r170", _s02r170, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r180", "Strana02 180")>
    Public Property S02r180 As Decimal
        Get
            Return _s02r180
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r180", _s02r180, value)
        End Set
    End Property


    ''' <summary>
    ''' Assigning this row updates no other row, and assigning another row never updates this one.
    ''' Any arithmetic relation between rows has to be kept by whatever code assigns them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r200", "Strana02 200")>
    Public Property S02r200 As Decimal
        Get
            Return _s02r200
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r200", _s02r200, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r210", "Strana02 210")>
    Public Property S02r210 As Decimal
        Get
            Return _s02r210
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r210", _s02r210, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r220", "Strana02 220")>
    Public Property S02r220 As Decimal
        Get
            Return _s02r220
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r220", _s02r220, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r230", "Strana02 230")>
    Public Property S02r230 As Decimal
        Get
            Return _s02r230
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r230", _s02r230, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r240", "Strana02 240")>
    Public Property S02r240 As Decimal
        Get
            Return _s02r240
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r240", _s02r240, value)
        End Set
    End Property


    ''' <summary>
    ''' Negative amounts are accepted as readily as positive ones. Decimal has no sign restriction
    ''' and the setter applies none, so a value such as -300 is stored unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r250", "Strana02 250")>
    Public Property S02r250 As Decimal
        Get
            Return _s02r250
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r250", _s02r250, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r260", "Strana02 260")>
    Public Property S02r260 As Decimal
        Get
            Return _s02r260
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r260", _s02r260, value)
        End Set
    End Property


    ''' <summary>
    ''' No rounding is applied before storing. If an amount must be whole units or two decimals, the
    ''' caller has to round it before assigning.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r270", "Strana02 270")>
    Public Property S02r270 As Decimal
        Get
            Return _s02r270
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r270", _s02r270, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r280", "Strana02 280")>
    Public Property S02r280 As Decimal
        Get
            Return _s02r280
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r280", _s02r280, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r290", "Strana02 290")>
    Public Property S02r290 As Decimal
        Get
            Return _s02r290
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r290", _s02r290, value)
        End Set
    End Property


    ''' <summary>
    ''' S02r300 is followed by S02r301 to S02r304, numbered one apart. Each is a separate persisted
    ''' property, not an item of a list, so code reads and writes them by name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r300", "Strana02 300")>
    Public Property S02r300 As Decimal
        Get
            Return _s02r300
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r300", _s02r300, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r301", "Strana02 301")>
    Public Property S02r301 As Decimal
        Get
            Return _s02r301
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r301", _s02r301, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r302", "Strana02 302")>
    Public Property S02r302 As Decimal
        Get
            Return _s02r302
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r302", _s02r302, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r303", "Strana02 303")>
    Public Property S02r303 As Decimal
        Get
            Return _s02r303
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r303", _s02r303, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S02r304", "Strana02 304")>
    Public Property S02r304 As Decimal
        Get
            Return _s02r304
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r304", _s02r304, value)
        End Set
    End Property


    ''' <summary>
    ''' Page three starts at S03r305, which continues the 30x numbering from S02r304. The S02 or S03
    ''' prefix follows the page in the default label, not a break in the row sequence.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r305", "Strana03 305")>
    Public Property S03r305 As Decimal
        Get
            Return _s03r305
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r305", _s03r305, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r306", "Strana03 306")>
    Public Property S03r306 As Decimal
        Get
            Return _s03r306
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r306", _s03r306, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r307", "Strana03 307")>
    Public Property S03r307 As Decimal
        Get
            Return _s03r307
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r307", _s03r307, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r308", "Strana03 308")>
    Public Property S03r308 As Decimal
        Get
            Return _s03r308
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r308", _s03r308, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r310", "Strana03 310")>
    Public Property S03r310 As Decimal
        Get
            Return _s03r310
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r310", _s03r310, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r320", "Strana03 320")>
    Public Property S03r320 As Decimal
        Get
            Return _s03r320
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r320", _s03r320, value)
        End Set
    End Property


    ''' <summary>
    ''' After S03r330 the numbering jumps to S03r400, and no property exists for any number in
    ''' between.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r330", "Strana03 330")>
    Public Property S03r330 As Decimal
        Get
            Return _s03r330
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r330", _s03r330, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r400", "Strana03 400")>
    Public Property S03r400 As Decimal
        Get
            Return _s03r400
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r400", _s03r400, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r410", "Strana03 410")>
    Public Property S03r410 As Decimal
        Get
            Return _s03r410
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r410", _s03r410, value)
        End Set
    End Property


    ''' <summary>
    ''' S03r500, S03r501 and S03r502 follow the same one-apart pattern as rows 300 to 304, each with
    ''' its own field and resource key.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r500", "Strana03 500")>
    Public Property S03r500 As Decimal
        Get
            Return _s03r500
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r500", _s03r500, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r501", "Strana03 501")>
    Public Property S03r501 As Decimal
        Get
            Return _s03r501
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r501", _s03r501, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r502", "Strana03 502")>
    Public Property S03r502 As Decimal
        Get
            Return _s03r502
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r502", _s03r502, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r510", "Strana03 510")>
    Public Property S03r510 As Decimal
        Get
            Return _s03r510
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r510", _s03r510, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r550", "Strana03 550")>
    Public Property S03r550 As Decimal
        Get
            Return _s03r550
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r550", _s03r550, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r560", "Strana03 560")>
    Public Property S03r560 As Decimal
        Get
            Return _s03r560
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r560", _s03r560, value)
        End Set
    End Property


    ''' <summary>
    ''' S03r600 and S03r610 are Decimal like their neighbours. The only page-three member that is
    ''' not Decimal is S03r610ulavaNaDani.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r600", "Strana03 600")>
    Public Property S03r600 As Decimal
        Get
            Return _s03r600
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r600", _s03r600, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r610", "Strana03 610")>
    Public Property S03r610 As Decimal
        Get
            Return _s03r610
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r610", _s03r610, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 610 has both the Decimal amount in S03r610 and this String text, stored in separate
    ''' fields. Clearing the amount leaves the text in place, and clearing the text leaves the
    ''' amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r610ulavaNaDani", "Strana03 610 úľava na dani")>
    Public Property S03r610ulavaNaDani As String
        Get
            Return _s03r610ulavaNaDani
        End Get
        Set(value As String)
            SetPropertyValue("S03r610ulavaNaDani", _s03r610ulavaNaDani, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r700", "Strana03 700")>
    Public Property S03r700 As Decimal
        Get
            Return _s03r700
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r700", _s03r700, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r710", "Strana03 710")>
    Public Property S03r710 As Decimal
        Get
            Return _s03r710
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r710", _s03r710, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r800", "Strana03 800")>
    Public Property S03r800 As Decimal
        Get
            Return _s03r800
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r800", _s03r800, value)
        End Set
    End Property


    ''' <summary>
    ''' S03r900, S03r910, S03r920 and S03r1000 share row numbers with S04r900, S04r910, S04r920 and
    ''' S04r1000. The page prefix keeps them as distinct properties and resource keys, so code that
    ''' picks a row by its number must also pick the page.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r900", "Strana03 900")>
    Public Property S03r900 As Decimal
        Get
            Return _s03r900
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r900", _s03r900, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r910", "Strana03 910")>
    Public Property S03r910 As Decimal
        Get
            Return _s03r910
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r910", _s03r910, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r920", "Strana03 920")>
    Public Property S03r920 As Decimal
        Get
            Return _s03r920
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r920", _s03r920, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r1000", "Strana03 1000")>
    Public Property S03r1000 As Decimal
        Get
            Return _s03r1000
        End Get
        Set(value As Decimal)
            SetPropertyValue("S03r1000", _s03r1000, value)
        End Set
    End Property


    ''' <summary>
    ''' Page four opens with rows 810 to 840, numbers lower than the S03r1000 declared just before
    ''' it. Each row is identified by its name, not by where it is declared.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r810", "Strana04 810")>
    Public Property S04r810 As Decimal
        Get
            Return _s04r810
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r810", _s04r810, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r820", "Strana04 820")>
    Public Property S04r820 As Decimal
        Get
            Return _s04r820
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r820", _s04r820, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r830", "Strana04 830")>
    Public Property S04r830 As Decimal
        Get
            Return _s04r830
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r830", _s04r830, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r840", "Strana04 840")>
    Public Property S04r840 As Decimal
        Get
            Return _s04r840
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r840", _s04r840, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r900", "Strana04 900")>
    Public Property S04r900 As Decimal
        Get
            Return _s04r900
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r900", _s04r900, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r910", "Strana04 910")>
    Public Property S04r910 As Decimal
        Get
            Return _s04r910
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r910", _s04r910, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r920", "Strana04 920")>
    Public Property S04r920 As Decimal
        Get
            Return _s04r920
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r920", _s04r920, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1000", "Strana04 1000")>
    Public Property S04r1000 As Decimal
        Get
            Return _s04r1000
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1000", _s04r1000, value)
        End Set
    End Property


    ''' <summary>
    ''' Every page-four row from 1000 to 1170 is Decimal. The one exception on this page is the
    ''' S04ddpDatum date declared between 1110 and 1120.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1010", "Strana04 1010")>
    Public Property S04r1010 As Decimal
        Get
            Return _s04r1010
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1010", _s04r1010, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1020", "Strana04 1020")>
    Public Property S04r1020 As Decimal
        Get
            Return _s04r1020
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1020", _s04r1020, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1030", "Strana04 1030")>
    Public Property S04r1030 As Decimal
        Get
            Return _s04r1030
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1030", _s04r1030, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1040", "Strana04 1040")>
    Public Property S04r1040 As Decimal
        Get
            Return _s04r1040
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1040", _s04r1040, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1050", "Strana04 1050")>
    Public Property S04r1050 As Decimal
        Get
            Return _s04r1050
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1050", _s04r1050, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1060", "Strana04 1060")>
    Public Property S04r1060 As Decimal
        Get
            Return _s04r1060
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1060", _s04r1060, value)
        End Set
    End Property


    ''' <summary>
    ''' S04r1061 and S04r1062 sit between S04r1060 and S04r1070, just as S04r1071 follows S04r1070.
    ''' Like the other sub-rows, they are full properties with their own resource keys.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1061", "Strana04 1061")>
    Public Property S04r1061 As Decimal
        Get
            Return _s04r1061
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1061", _s04r1061, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1062", "Strana04 1062")>
    Public Property S04r1062 As Decimal
        Get
            Return _s04r1062
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1062", _s04r1062, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1070", "Strana04 1070")>
    Public Property S04r1070 As Decimal
        Get
            Return _s04r1070
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1070", _s04r1070, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1071", "Strana04 1071")>
    Public Property S04r1071 As Decimal
        Get
            Return _s04r1071
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1071", _s04r1071, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1080", "Strana04 1080")>
    Public Property S04r1080 As Decimal
        Get
            Return _s04r1080
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1080", _s04r1080, value)
        End Set
    End Property


    ''' <summary>
    ''' Backing field for S04r1090, declared beside its property. Like every Decimal field here, it
    ''' starts at 0 on a new object.
    ''' </summary>
    Private _s04r1090 As Decimal
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1090", "Strana04 1090")>
    Public Property S04r1090 As Decimal
        Get
            Return _s04r1090
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1090", _s04r1090, value)
        End Set
    End Property


    ''' <summary>
    ''' Among the numbered page-four rows, only S04r1100 and S04r1101 add words after the row number
    ''' in their default labels. They therefore show a descriptive caption even when no resource
    ''' entry is found. Both are plain stored values, and nothing here prevents both from being
    ''' non-zero at once.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1100", "Strana04 1100 daň na úhradu")>
    Public Property S04r1100 As Decimal
        Get
            Return _s04r1100
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1100", _s04r1100, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1101", "Strana04 1101 daňový preplatok")>
    Public Property S04r1101 As Decimal
        Get
            Return _s04r1101
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1101", _s04r1101, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1110", "Strana04 1110")>
    Public Property S04r1110 As Decimal
        Get
            Return _s04r1110
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1110", _s04r1110, value)
        End Set
    End Property


    ''' <summary>
    ''' S04ddpDatum is the only Date property. A Date field that was never assigned holds
    ''' Date.MinValue rather than Nothing, so code testing for a missing date has to compare against
    ''' that value.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04ddpDatum", "Strana04 dátum pre ddp")>
    Public Property S04ddpDatum As Date
        Get
            Return _s04ddpDatum
        End Get
        Set(value As Date)
            SetPropertyValue("S04ddpDatum", _s04ddpDatum, value)
        End Set
    End Property


    ''' <summary>
    ''' The numbered rows continue in tens after the date. The date sits between S04r1110 and
    ''' S04r1120 only in declaration order.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1120", "Strana04 1120")>
    Public Property S04r1120 As Decimal
        Get
            Return _s04r1120
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1120", _s04r1120, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1130", "Strana04 1130")>
    Public Property S04r1130 As Decimal
        Get
            Return _s04r1130
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1130", _s04r1130, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1140", "Strana04 1140")>
    Public Property S04r1140 As Decimal
        Get
            Return _s04r1140
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1140", _s04r1140, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1150", "Strana04 1150")>
    Public Property S04r1150 As Decimal
        Get
            Return _s04r1150
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1150", _s04r1150, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1160", "Strana04 1160")>
    Public Property S04r1160 As Decimal
        Get
            Return _s04r1160
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1160", _s04r1160, value)
        End Set
    End Property


    ''' <summary>
    ''' Last row of the class. A row added after it needs its own backing field, plus a
    ''' DXDisplayName key and a SetPropertyValue name that both match the new property name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1170", "Strana04 1170")>
    Public Property S04r1170 As Decimal
        Get
            Return _s04r1170
        End Get
        Set(value As Decimal)
            SetPropertyValue("S04r1170", _s04r1170, value)
        End Set
    End Property

End Class
