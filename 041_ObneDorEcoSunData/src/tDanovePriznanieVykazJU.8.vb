' Stores the figures of several tax-return attachments as properties of this class. Page 14's
' par30c rows r05 to r09 hold periods, claimed and deducted amounts, single totals and a free-text
' goals field. The par30e attachment has ten rows, each with a from/to period and three amounts,
' plus rows r11 and r12. Attachment 1C has five periods with one amount each. Each getter returns
' its own backing field, and each setter hands that field with the property's name to
' SetPropertyValue. No property reads or writes another, so no call order is needed and nothing is
' derived here.
Partial Public Class tDanovePriznanieVykazJU
	Inherits XpoEcoSunRocna

	''' <summary>
	''' DXDisplayName takes the resource key, here always spelled like the property, and a fallback
	''' caption used when EcoSunDataRes has no entry. A rename must change the key, the property
	''' name and the name string in the setter together.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r04s02narok", "Strana14 Príloha par30c r04 s02 výška nároku")>
	Public Property S14r04s02narok() As Decimal
		Get
			' Returns the stored value unchanged. Decimal is a value type with no Nothing state,
			' so an amount never filled in and an entered 0 read back the same.
			Return _s14r04s02narok
		End Get
		Set(value As Decimal)
			' The field goes by reference, and SetPropertyValue itself assigns it and reports the
			' change under "S14r04s02narok". Assigning _s14r04s02narok directly would store the
			' value without that report.
			SetPropertyValue(Of Decimal)("S14r04s02narok", _s14r04s02narok, value)
		End Set
	End Property
	''' <summary>
	''' The deducted part is kept apart from the claimed amount of the same row. Nothing in this
	''' class ties them, so 500 deducted against 300 claimed is stored as given.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r04s03odpocet", "Strana14 Príloha par30c r04 s03 časť odpočítavaná")>
	Public Property S14r04s03odpocet() As Decimal
		Get
			Return _s14r04s03odpocet
		End Get
		Set(value As Decimal)
			' Same pattern as the claimed amount. The string must match the property name exactly,
			' or the change is reported under another name.
			SetPropertyValue(Of Decimal)("S14r04s03odpocet", _s14r04s03odpocet, value)
		End Set
	End Property

	''' <summary>
	''' Row r05 opens with a period in column s01, split into a from date here and a to date below.
	''' A Date field that was never assigned holds Date.MinValue, since Date cannot be Nothing.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr05s01Od", "Strana14 Príloha par30c r05 dátum od")>
	Public Property S14datumr05s01Od() As Date
		Get
			Return _s14datumr05s01Od
		End Get
		Set(value As Date)
			' The new from date is not compared with S14datumr05s01Do. A from date later than the
			' to date is accepted, and any ordering check must happen before this setter is
			' called.
			SetPropertyValue(Of Date)("S14datumr05s01Od", _s14datumr05s01Od, value)
		End Set
	End Property
	''' <summary>
	''' Date carries a time of day as well as the day. A to date of 31.12 at 00:00 and the same day
	''' at 23:59 are therefore different stored values, and comparisons against them must allow for
	''' that.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14datumr05s01Do", "Strana14 Príloha par30c r05 dátum do")>
	Public Property S14datumr05s01Do() As Date
		Get
			Return _s14datumr05s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S14datumr05s01Do", _s14datumr05s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Claimed amount for row r05, bound to the r05 period only by the shared r05 in its name.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r05s02narok", "Strana14 Príloha par30c r05 s02 výška nároku")>
	Public Property S14r05s02narok() As Decimal
		Get
			Return _s14r05s02narok
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S14r05s02narok", _s14r05s02narok, value)
		End Set
	End Property
	''' <summary>
	''' Deducted part for row r05. Like row r04, it is stored independently of the claimed amount in
	''' S14r05s02narok.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r05s03odpocet", "Strana14 Príloha par30c r05 s03 časť odpočítavaná")>
	Public Property S14r05s03odpocet() As Decimal
		Get
			Return _s14r05s03odpocet
		End Get
		Set(value As Decimal)
			' Unchanged values are passed through as well. Whether a same-value assignment counts
			' as a change is left to SetPropertyValue.
			SetPropertyValue(Of Decimal)("S14r05s03odpocet", _s14r05s03odpocet, value)
		End Set
	End Property

	''' <summary>
	''' Row r06 is a single amount with no period or column split. As a Decimal it keeps exact
	''' cents, so 0.10 plus 0.20 is exactly 0.30, unlike Double.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r06", "Strana14 Príloha par30c r06")>
	Public Property S14r06() As Decimal
		Get
			Return _s14r06
		End Get
		Set(value As Decimal)
			' Stored as given. Nothing here rounds to two decimal places, so 12.345 keeps its
			' third digit.
			SetPropertyValue(Of Decimal)("S14r06", _s14r06, value)
		End Set
	End Property
	''' <summary>
	''' The project goals are free text, the only String property in this class. It can hold Nothing
	''' as well as an empty string, and the two are distinct values.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14ciele", "Strana14 Príloha par30c ciele projektu")>
	Public Property S14ciele() As String
		Get
			Return _s14ciele
		End Get
		Set(value As String)
			' No trimming or length check happens here. Whatever text the caller supplies,
			' including leading spaces, reaches the backing field unchanged.
			SetPropertyValue(Of String)("S14ciele", _s14ciele, value)
		End Set
	End Property
	''' <summary>
	''' Row r07 is another lone amount. It is not computed from rows r04 to r06 in this class, so
	''' editing those rows leaves it as last assigned.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r07", "Strana14 Príloha par30c r07")>
	Public Property S14r07() As Decimal
		Get
			Return _s14r07
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S14r07", _s14r07, value)
		End Set
	End Property

	''' <summary>
	''' Row r08 is a single stored amount, independent of every other row here.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r08", "Strana14 Príloha par30c r08")>
	Public Property S14r08() As Decimal
		Get
			Return _s14r08
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S14r08", _s14r08, value)
		End Set
	End Property

	''' <summary>
	''' Row r09 is the last par30c row on page 14. It is likewise set directly and never derived.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S14r09", "Strana14 Príloha par30c r09")>
	Public Property S14r09() As Decimal
		Get
			Return _s14r09
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S14r09", _s14r09, value)
		End Set
	End Property

#Region "-------------------- prilohy par30e ------------------"
	''' <summary>
	''' Each par30e row rNN uses five properties: S16datumrNNs01Od and S16datumrNNs01Do for the
	''' period in column s01, then amounts S16rNNs02, S16rNNs03 and S16rNNs04. Rows r01 to r10
	''' repeat this, with only the two-digit row number changing.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr01s01Od", "Príloha par30e r01 dátum od")>
	Public Property S16datumr01s01Od() As Date
		Get
			Return _s16datumr01s01Od
		End Get
		Set(value As Date)
			' There is no check against the matching to date. Each of the ten periods is
			' validated, if at all, outside these setters.
			SetPropertyValue(Of Date)("S16datumr01s01Od", _s16datumr01s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr01s01Do", "Príloha par30e r01 dátum do")>
	Public Property S16datumr01s01Do() As Date
		Get
			Return _s16datumr01s01Do
		End Get
		Set(value As Date)
			' Like every date in this class, a to date can be left unset only by holding
			' Date.MinValue or some other chosen value, since Date has no empty state.
			SetPropertyValue(Of Date)("S16datumr01s01Do", _s16datumr01s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Column s02 of row r01. Row and column numbers are zero-padded to two digits throughout
	''' par30e, unlike the one-digit naming in the 1C section below.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r01s02", "Príloha par30e r01 s02")>
	Public Property S16r01s02() As Decimal
		Get
			Return _s16r01s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r01s02", _s16r01s02, value)
		End Set
	End Property

	''' <summary>
	''' Column s03 of row r01. The three amount columns of a row have no arithmetic link in this
	''' class.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r01s03", "Príloha par30e r01 s03")>
	Public Property S16r01s03() As Decimal
		Get
			Return _s16r01s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r01s03", _s16r01s03, value)
		End Set
	End Property

	''' <summary>
	''' Column s04 of row r01, the last column of each par30e row.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r01s04", "Príloha par30e r01 s04")>
	Public Property S16r01s04() As Decimal
		Get
			Return _s16r01s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r01s04", _s16r01s04, value)
		End Set
	End Property

	''' <summary>
	''' Row r02 starts here with the same five-property layout as row r01.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr02s01Od", "Príloha par30e r02 dátum od")>
	Public Property S16datumr02s01Od() As Date
		Get
			Return _s16datumr02s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr02s01Od", _s16datumr02s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr02s01Do", "Príloha par30e r02 dátum do")>
	Public Property S16datumr02s01Do() As Date
		Get
			Return _s16datumr02s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr02s01Do", _s16datumr02s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Columns s02 to s04 of row r02 follow, each backed by its own field and reported under its
	''' own name.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r02s02", "Príloha par30e r02 s02")>
	Public Property S16r02s02() As Decimal
		Get
			Return _s16r02s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r02s02", _s16r02s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r02s03", "Príloha par30e r02 s03")>
	Public Property S16r02s03() As Decimal
		Get
			Return _s16r02s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r02s03", _s16r02s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r02s04", "Príloha par30e r02 s04")>
	Public Property S16r02s04() As Decimal
		Get
			Return _s16r02s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r02s04", _s16r02s04, value)
		End Set
	End Property

	''' <summary>
	''' Row r03, same layout. Its captions differ from the other rows only in the row number.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr03s01Od", "Príloha par30e r03 dátum od")>
	Public Property S16datumr03s01Od() As Date
		Get
			Return _s16datumr03s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr03s01Od", _s16datumr03s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr03s01Do", "Príloha par30e r03 dátum do")>
	Public Property S16datumr03s01Do() As Date
		Get
			Return _s16datumr03s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr03s01Do", _s16datumr03s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Amount columns of row r03.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r03s02", "Príloha par30e r03 s02")>
	Public Property S16r03s02() As Decimal
		Get
			Return _s16r03s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r03s02", _s16r03s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r03s03", "Príloha par30e r03 s03")>
	Public Property S16r03s03() As Decimal
		Get
			Return _s16r03s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r03s03", _s16r03s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r03s04", "Príloha par30e r03 s04")>
	Public Property S16r03s04() As Decimal
		Get
			Return _s16r03s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r03s04", _s16r03s04, value)
		End Set
	End Property

	''' <summary>
	''' Row r04 of par30e. It is unrelated to the page-14 row r04 above, whose names start with S14.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr04s01Od", "Príloha par30e r04 dátum od")>
	Public Property S16datumr04s01Od() As Date
		Get
			Return _s16datumr04s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr04s01Od", _s16datumr04s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr04s01Do", "Príloha par30e r04 dátum do")>
	Public Property S16datumr04s01Do() As Date
		Get
			Return _s16datumr04s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr04s01Do", _s16datumr04s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Amount columns of par30e row r04.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r04s02", "Príloha par30e r04 s02")>
	Public Property S16r04s02() As Decimal
		Get
			Return _s16r04s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r04s02", _s16r04s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r04s03", "Príloha par30e r04 s03")>
	Public Property S16r04s03() As Decimal
		Get
			Return _s16r04s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r04s03", _s16r04s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r04s04", "Príloha par30e r04 s04")>
	Public Property S16r04s04() As Decimal
		Get
			Return _s16r04s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r04s04", _s16r04s04, value)
		End Set
	End Property


	''' <summary>
	''' Row r05, same five-property layout.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr05s01Od", "Príloha par30e r05 dátum od")>
	Public Property S16datumr05s01Od() As Date
		Get
			Return _s16datumr05s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr05s01Od", _s16datumr05s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr05s01Do", "Príloha par30e r05 dátum do")>
	Public Property S16datumr05s01Do() As Date
		Get
			Return _s16datumr05s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr05s01Do", _s16datumr05s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Amount columns of row r05. Each is set independently, so a partially filled row is a valid
	''' state here.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r05s02", "Príloha par30e r05 s02")>
	Public Property S16r05s02() As Decimal
		Get
			Return _s16r05s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r05s02", _s16r05s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r05s03", "Príloha par30e r05 s03")>
	Public Property S16r05s03() As Decimal
		Get
			Return _s16r05s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r05s03", _s16r05s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r05s04", "Príloha par30e r05 s04")>
	Public Property S16r05s04() As Decimal
		Get
			Return _s16r05s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r05s04", _s16r05s04, value)
		End Set
	End Property


	''' <summary>
	''' Row r06 period.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr06s01Od", "Príloha par30e r06 dátum od")>
	Public Property S16datumr06s01Od() As Date
		Get
			Return _s16datumr06s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr06s01Od", _s16datumr06s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr06s01Do", "Príloha par30e r06 dátum do")>
	Public Property S16datumr06s01Do() As Date
		Get
			Return _s16datumr06s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr06s01Do", _s16datumr06s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Row r06 amount columns.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r06s02", "Príloha par30e r06 s02")>
	Public Property S16r06s02() As Decimal
		Get
			Return _s16r06s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r06s02", _s16r06s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r06s03", "Príloha par30e r06 s03")>
	Public Property S16r06s03() As Decimal
		Get
			Return _s16r06s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r06s03", _s16r06s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r06s04", "Príloha par30e r06 s04")>
	Public Property S16r06s04() As Decimal
		Get
			Return _s16r06s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r06s04", _s16r06s04, value)
		End Set
	End Property


	''' <summary>
	''' Row r07 period.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr07s01Od", "Príloha par30e r07 dátum od")>
	Public Property S16datumr07s01Od() As Date
		Get
			Return _s16datumr07s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr07s01Od", _s16datumr07s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr07s01Do", "Príloha par30e r07 dátum do")>
	Public Property S16datumr07s01Do() As Date
		Get
			Return _s16datumr07s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr07s01Do", _s16datumr07s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Row r07 amount columns.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r07s02", "Príloha par30e r07 s02")>
	Public Property S16r07s02() As Decimal
		Get
			Return _s16r07s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r07s02", _s16r07s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r07s03", "Príloha par30e r07 s03")>
	Public Property S16r07s03() As Decimal
		Get
			Return _s16r07s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r07s03", _s16r07s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r07s04", "Príloha par30e r07 s04")>
	Public Property S16r07s04() As Decimal
		Get
			Return _s16r07s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r07s04", _s16r07s04, value)
		End Set
	End Property


	''' <summary>
	''' Row r08 period.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr08s01Od", "Príloha par30e r08 dátum od")>
	Public Property S16datumr08s01Od() As Date
		Get
			Return _s16datumr08s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr08s01Od", _s16datumr08s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr08s01Do", "Príloha par30e r08 dátum do")>
	Public Property S16datumr08s01Do() As Date
		Get
			Return _s16datumr08s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr08s01Do", _s16datumr08s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Row r08 amount columns.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r08s02", "Príloha par30e r08 s02")>
	Public Property S16r08s02() As Decimal
		Get
			Return _s16r08s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r08s02", _s16r08s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r08s03", "Príloha par30e r08 s03")>
	Public Property S16r08s03() As Decimal
		Get
			Return _s16r08s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r08s03", _s16r08s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r08s04", "Príloha par30e r08 s04")>
	Public Property S16r08s04() As Decimal
		Get
			Return _s16r08s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r08s04", _s16r08s04, value)
		End Set
	End Property

	''' <summary>
	''' Row r09 period.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr09s01Od", "Príloha par30e r09 dátum od")>
	Public Property S16datumr09s01Od() As Date
		Get
			Return _s16datumr09s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr09s01Od", _s16datumr09s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr09s01Do", "Príloha par30e r09 dátum do")>
	Public Property S16datumr09s01Do() As Date
		Get
			Return _s16datumr09s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr09s01Do", _s16datumr09s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Row r09 amount columns.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r09s02", "Príloha par30e r09 s02")>
	Public Property S16r09s02() As Decimal
		Get
			Return _s16r09s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r09s02", _s16r09s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r09s03", "Príloha par30e r09 s03")>
	Public Property S16r09s03() As Decimal
		Get
			Return _s16r09s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r09s03", _s16r09s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r09s04", "Príloha par30e r09 s04")>
	Public Property S16r09s04() As Decimal
		Get
			Return _s16r09s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r09s04", _s16r09s04, value)
		End Set
	End Property


	''' <summary>
	''' Row r10 period, the last of the ten repeated par30e rows.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr10s01Od", "Príloha par30e r10 dátum od")>
	Public Property S16datumr10s01Od() As Date
		Get
			Return _s16datumr10s01Od
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr10s01Od", _s16datumr10s01Od, value)
		End Set
	End Property
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr10s01Do", "Príloha par30e r10 dátum do")>
	Public Property S16datumr10s01Do() As Date
		Get
			Return _s16datumr10s01Do
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("S16datumr10s01Do", _s16datumr10s01Do, value)
		End Set
	End Property
	''' <summary>
	''' Row r10 amount columns. After this, par30e has only the two single-value rows r11 and r12.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r10s02", "Príloha par30e r10 s02")>
	Public Property S16r10s02() As Decimal
		Get
			Return _s16r10s02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r10s02", _s16r10s02, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r10s03", "Príloha par30e r10 s03")>
	Public Property S16r10s03() As Decimal
		Get
			Return _s16r10s03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r10s03", _s16r10s03, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r10s04", "Príloha par30e r10 s04")>
	Public Property S16r10s04() As Decimal
		Get
			Return _s16r10s04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r10s04", _s16r10s04, value)
		End Set
	End Property
	''' <summary>
	''' Row r11 carries the caption "spolu" but is stored, not computed. If s04 is 100 in row r01
	''' and 50 in row r02, S16r11 keeps whatever was last assigned until someone sets it again.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r11", "Príloha par30e r11 spolu")>
	Public Property S16r11() As Decimal
		Get
			Return _s16r11
		End Get
		Set(value As Decimal)
			' Setting S16r11 does not push values back into rows r01 to r10. The row values and
			' this figure can disagree, and no code here reconciles them.
			SetPropertyValue(Of Decimal)("S16r11", _s16r11, value)
		End Set
	End Property

	''' <summary>
	''' Row r12, captioned "plan", is a single amount with no period. It is also independent of
	''' every row above it.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r12", "Príloha par30e r12 plan")>
	Public Property S16r12() As Decimal
		Get
			Return _s16r12
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r12", _s16r12, value)
		End Set
	End Property
#End Region

#Region "-------------- priloha 1C -----------------"

	''' <summary>
	''' The 1C section declares DateTime where the sections above use Date. In Visual Basic both
	''' name System.DateTime, so values move between sections without conversion.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr1Od", "Príloha 1C r1")>
	Public Property S16datumr1Od() As DateTime
		Get
			' This backing field starts with a capital S. Visual Basic identifiers ignore case, so
			' _S16datumr1Od and _s16datumr1Od would be the same name. The 1C fields stay separate
			' from the par30e fields only through spellings such as r1 against r01s01.
			Return _S16datumr1Od
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr1Od", _S16datumr1Od, value)
		End Set
	End Property
	''' <summary>
	''' This to date shares the fallback caption "Príloha 1C r1" with S16datumr1Od. Only the
	''' resource keys tell them apart when the caption comes from resources.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr1Do", "Príloha 1C r1")>
	Public Property S16datumr1Do() As DateTime
		Get
			Return _S16datumr1Do
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr1Do", _S16datumr1Do, value)
		End Set
	End Property
	''' <summary>
	''' Row 2 period, from date. Rows 1 to 5 each pair an Od and a Do date with one amount.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr2Od", "Príloha 1C r2")>
	Public Property S16datumr2Od() As DateTime
		Get
			Return _S16datumr2Od
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr2Od", _S16datumr2Od, value)
		End Set
	End Property
	''' <summary>
	''' To date for row 2, with no check against S16datumr2Od.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr2Do", "Príloha 1C r2")>
	Public Property S16datumr2Do() As DateTime
		Get
			Return _S16datumr2Do
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr2Do", _S16datumr2Do, value)
		End Set
	End Property
	''' <summary>
	''' Row 3 from date.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr3Od", "Príloha 1C r3")>
	Public Property S16datumr3Od() As DateTime
		Get
			Return _S16datumr3Od
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr3Od", _S16datumr3Od, value)
		End Set
	End Property
	''' <summary>
	''' Row 3 to date.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr3Do", "Príloha 1C r3")>
	Public Property S16datumr3Do() As DateTime
		Get
			Return _S16datumr3Do
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr3Do", _S16datumr3Do, value)
		End Set
	End Property
	''' <summary>
	''' Row 4 from date.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr4Od", "Príloha 1C r4")>
	Public Property S16datumr4Od() As DateTime
		Get
			Return _S16datumr4Od
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr4Od", _S16datumr4Od, value)
		End Set
	End Property
	''' <summary>
	''' Row 4 to date.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr4Do", "Príloha 1C r4")>
	Public Property S16datumr4Do() As DateTime
		Get
			Return _S16datumr4Do
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr4Do", _S16datumr4Do, value)
		End Set
	End Property
	''' <summary>
	''' Row 5 from date, opening the last of the five 1C periods.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr5Od", "Príloha 1C r5")>
	Public Property S16datumr5Od() As DateTime
		Get
			Return _S16datumr5Od
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr5Od", _S16datumr5Od, value)
		End Set
	End Property
	''' <summary>
	''' Row 5 to date. As with the others, a Do earlier than its Od is stored without complaint.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16datumr5Do", "Príloha 1C r5")>
	Public Property S16datumr5Do() As DateTime
		Get
			Return _S16datumr5Do
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("S16datumr5Do", _S16datumr5Do, value)
		End Set
	End Property
	''' <summary>
	''' The single amount of 1C row 1, column 2. It is linked to S16datumr1Od and S16datumr1Do only
	''' by the shared row number, just as S16r3s2 belongs with the r3 dates.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r1s2", "Príloha 1C r1 s2")>
	Public Property S16r1s2() As Decimal
		Get
			Return _S16r1s2
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r1s2", _S16r1s2, value)
		End Set
	End Property
	''' <summary>
	''' Amount for 1C row 2.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r2s2", "Príloha 1C r2 s2")>
	Public Property S16r2s2() As Decimal
		Get
			Return _S16r2s2
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r2s2", _S16r2s2, value)
		End Set
	End Property
	''' <summary>
	''' Amount for 1C row 3.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r3s2", "Príloha 1C r3 s2")>
	Public Property S16r3s2() As Decimal
		Get
			Return _S16r3s2
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r3s2", _S16r3s2, value)
		End Set
	End Property
	''' <summary>
	''' Amount for 1C row 4.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r4s2", "Príloha 1C r4 s2")>
	Public Property S16r4s2() As Decimal
		Get
			Return _S16r4s2
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r4s2", _S16r4s2, value)
		End Set
	End Property
	''' <summary>
	''' Amount for 1C row 5, the last property in this part of the class. No total over the five 1C
	''' amounts is kept here.
	''' </summary>
	<DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r5s2", "Príloha 1C r5 s2")>
	Public Property S16r5s2() As Decimal
		Get
			Return _S16r5s2
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("S16r5s2", _S16r5s2, value)
		End Set
	End Property

#End Region

End Class
