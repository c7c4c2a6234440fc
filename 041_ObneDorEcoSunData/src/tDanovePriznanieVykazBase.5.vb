' Adds another part of the partial class tDanovePriznanieVykazBase: Decimal and Date properties
' for two more report pages, laid out as numbered rows and columns. Each property reads its
' backing field directly. Each one writes through XPO's SetPropertyValue, which assigns the field
' and raises the property-changed notification that tracking and binding listen to. Captions come
' from the EcoSunDataRes resource tied to tDanovePriznanieVykaz, and the fourth attribute argument
' is the fallback text. No property here computes a value or reads another property, so callers
' may set them in any order.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel.DataAnnotations.Schema

Imports System
Imports ObneDor.Fw.Data
Imports BL = ObneDor.Fw.Base.Global


Imports ObneDor.FiskalPRO

Partial Public Class tDanovePriznanieVykazBase
	Inherits XpoEcoSunRocna

#Region "Ecosun 2025"
	''' <summary>
	''' The names follow one scheme: S09 is the page, tabK is table K, rNN is the row and sNN is the
	''' column. So S09tabKr03s02 is row 03 of column 02, and the caption text agrees. In this table,
	''' columns 02 and 03 have rows 01 to 04, and columns 04 and 05 have rows 01 to 05.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr01s02", "Strana09 tabuľkaK r01 stĺpec02")>
	Public Property S09tabKr01s02() As Decimal
		Get
			' The getter returns the stored field with no rounding or conversion. Decimal is a
			' value type, so a cell that was never set or loaded reads as 0, not Nothing. An empty
			' cell therefore can't be told apart from an entered zero.
			Return _s09tabKr01s02
		End Get
		Set(ByVal value As Decimal)
			' The field goes in ByRef, so SetPropertyValue both compares and assigns it. Going
			' from 0 to 12.50 stores 12.50 and raises a change for S09tabKr01s02. Setting 12.5
			' over 12.50 counts as equal, because Decimal equality ignores scale. In that case the
			' field keeps 12.50 and no change is raised.
			SetPropertyValue(Of Decimal)("S09tabKr01s02", _s09tabKr01s02, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr02s02", "Strana09 tabuľkaK r02 stĺpec02")>
	Public Property S09tabKr02s02() As Decimal
		Get
			Return _s09tabKr02s02
		End Get
		Set(ByVal value As Decimal)
			' The string passed in must match the property name exactly, because it names the
			' property in the change notification. If the text differed, listeners watching
			' S09tabKr02s02 would not hear about the write, even though the field changed.
			SetPropertyValue(Of Decimal)("S09tabKr02s02", _s09tabKr02s02, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr03s02", "Strana09 tabuľkaK r03 stĺpec02")>
	Public Property S09tabKr03s02() As Decimal
		Get
			Return _s09tabKr03s02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr03s02", _s09tabKr03s02, value)
		End Set
	End Property
	''' <summary>
	''' Row 04 is the last row that column 02 has. Column 03 below also stops at row 04.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr04s02", "Strana09 tabuľkaK r04 stĺpec02")>
	Public Property S09tabKr04s02() As Decimal
		Get
			Return _s09tabKr04s02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr04s02", _s09tabKr04s02, value)
		End Set
	End Property

	''' <summary>
	''' The column 03 group repeats the row 01 to 04 pattern of column 02, each with its own field
	''' and notification name.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr01s03", "Strana09 tabuľkaK r01 stĺpec03")>
	Public Property S09tabKr01s03() As Decimal
		Get
			Return _s09tabKr01s03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr01s03", _s09tabKr01s03, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr02s03", "Strana09 tabuľkaK r02 stĺpec03")>
	Public Property S09tabKr02s03() As Decimal
		Get
			Return _s09tabKr02s03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr02s03", _s09tabKr02s03, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr03s03", "Strana09 tabuľkaK r03 stĺpec03")>
	Public Property S09tabKr03s03() As Decimal
		Get
			Return _s09tabKr03s03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr03s03", _s09tabKr03s03, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr04s03", "Strana09 tabuľkaK r04 stĺpec03")>
	Public Property S09tabKr04s03() As Decimal
		Get
			Return _s09tabKr04s03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr04s03", _s09tabKr04s03, value)
		End Set
	End Property
	''' <summary>
	''' The column 04 group has five rows, one more than columns 02 and 03.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr01s04", "Strana09 tabuľkaK r01 stĺpec04")>
	Public Property S09tabKr01s04() As Decimal
		Get
			Return _s09tabKr01s04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr01s04", _s09tabKr01s04, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr02s04", "Strana09 tabuľkaK r02 stĺpec04")>
	Public Property S09tabKr02s04() As Decimal
		Get
			Return _s09tabKr02s04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr02s04", _s09tabKr02s04, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr03s04", "Strana09 tabuľkaK r03 stĺpec04")>
	Public Property S09tabKr03s04() As Decimal
		Get
			Return _s09tabKr03s04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr03s04", _s09tabKr03s04, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr04s04", "Strana09 tabuľkaK r04 stĺpec04")>
	Public Property S09tabKr04s04() As Decimal
		Get
			Return _s09tabKr04s04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr04s04", _s09tabKr04s04, value)
		End Set
	End Property
	''' <summary>
	''' No S09tabKr05s02 or S09tabKr05s03 exists. Code that builds these property names from row and
	''' column numbers must stop columns 02 and 03 at row 04 and go to row 05 only for columns 04
	''' and 05.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr05s04", "Strana09 tabuľkaK r05 stĺpec04")>
	Public Property S09tabKr05s04() As Decimal
		Get
			Return _s09tabKr05s04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr05s04", _s09tabKr05s04, value)
		End Set
	End Property
	''' <summary>
	''' Column 05 mirrors column 04: rows 01 to 05, each a plain Decimal stored through
	''' SetPropertyValue.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr01s05", "Strana09 tabuľkaK r01 stĺpec05")>
	Public Property S09tabKr01s05() As Decimal
		Get
			Return _s09tabKr01s05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr01s05", _s09tabKr01s05, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr02s05", "Strana09 tabuľkaK r02 stĺpec05")>
	Public Property S09tabKr02s05() As Decimal
		Get
			Return _s09tabKr02s05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr02s05", _s09tabKr02s05, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr03s05", "Strana09 tabuľkaK r03 stĺpec05")>
	Public Property S09tabKr03s05() As Decimal
		Get
			Return _s09tabKr03s05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr03s05", _s09tabKr03s05, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr04s05", "Strana09 tabuľkaK r04 stĺpec05")>
	Public Property S09tabKr04s05() As Decimal
		Get
			Return _s09tabKr04s05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr04s05", _s09tabKr04s05, value)
		End Set
	End Property
	''' <summary>
	''' This is the last cell of page 09's table, row 05 of column 05. The page 10 properties
	''' follow.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr05s05", "Strana09 tabuľkaK r05 stĺpec05")>
	Public Property S09tabKr05s05() As Decimal
		Get
			Return _s09tabKr05s05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S09tabKr05s05", _s09tabKr05s05, value)
		End Set
	End Property

	'Strana 10
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr1s1od", "Strana10 Zdaňovacie obdobie riadok 1")>
	Public Property S10Kr1s1od() As Date
		Get
			' Date is a value type, so a period that was never filled reads as the type's default
			' minimum value, not Nothing. Checks for an empty period must compare against that
			' default, not test for null.
			Return _s10Kr1s1od
		End Get
		Set(ByVal value As Date)
			' The od and do values are the start and end of one period row, and each is stored
			' independently. Nothing here checks that od is not later than do, or that both are
			' filled together.
			SetPropertyValue(Of Date)("S10Kr1s1od", _s10Kr1s1od, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr1s1do", "Strana10 Zdaňovacie obdobie riadok 1")>
	Public Property S10Kr1s1do() As Date
		Get
			Return _s10Kr1s1do
		End Get
		Set(ByVal value As Date)
			' Two Date values count as equal when their ticks match, even if their Kind differs.
			' Re-setting the same instant with another Kind is treated as no change, and the
			' earlier stored value stays.
			SetPropertyValue(Of Date)("S10Kr1s1do", _s10Kr1s1do, value)
		End Set
	End Property

	''' <summary>
	''' Period row 2 repeats the od/do pair of row 1 with its own two fields.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr2s1od", "Strana10 Zdaňovacie obdobie riadok 2")>
	Public Property S10Kr2s1od() As Date
		Get
			Return _s10Kr2s1od
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("S10Kr2s1od", _s10Kr2s1od, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr2s1do", "Strana10 Zdaňovacie obdobie riadok 2")>
	Public Property S10Kr2s1do() As Date
		Get
			Return _s10Kr2s1do
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("S10Kr2s1do", _s10Kr2s1do, value)
		End Set
	End Property

	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr3s1od", "Strana10 Zdaňovacie obdobie riadok 3")>
	Public Property S10Kr3s1od() As Date
		Get
			Return _s10Kr3s1od
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("S10Kr3s1od", _s10Kr3s1od, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr3s1do", "Strana10 Zdaňovacie obdobie riadok 3")>
	Public Property S10Kr3s1do() As Date
		Get
			Return _s10Kr3s1do
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("S10Kr3s1do", _s10Kr3s1do, value)
		End Set
	End Property

	''' <summary>
	''' Row 4 is the last period row. Columns 4 and 5 below have a fifth amount row (S10Kr5s4,
	''' S10Kr5s5) that has no matching od/do pair.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr4s1od", "Strana10 Zdaňovacie obdobie riadok 4")>
	Public Property S10Kr4s1od() As Date
		Get
			Return _s10Kr4s1od
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("S10Kr4s1od", _s10Kr4s1od, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr4s1do", "Strana10 Zdaňovacie obdobie riadok 4")>
	Public Property S10Kr4s1do() As Date
		Get
			Return _s10Kr4s1do
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("S10Kr4s1do", _s10Kr4s1do, value)
		End Set
	End Property

	''' <summary>
	''' The amount cells reuse the row and column scheme: S10Kr1s2 is row 1, column 2. VB
	''' identifiers ignore case, so the capital-S field names here are no different from the
	''' lower-case _s style used above.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr1s2", "Strana10 Výška kladného rozdielu riadok 1")>
	Public Property S10Kr1s2() As Decimal
		Get
			Return _S10Kr1s2
		End Get
		Set(ByVal value As Decimal)
			' This works like the page 09 cells: the write stores the value and notifies only when
			' the new Decimal differs in value from the old one, so 0 to 0.00 raises nothing.
			SetPropertyValue(Of Decimal)("S10Kr1s2", _S10Kr1s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr2s2", "Strana10 Výška kladného rozdielu riadok 2")>
	Public Property S10Kr2s2() As Decimal
		Get
			Return _S10Kr2s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr2s2", _S10Kr2s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr3s2", "Strana10 Výška kladného rozdielu riadok 2")>
	Public Property S10Kr3s2() As Decimal
		Get
			Return _S10Kr3s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr3s2", _S10Kr3s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr4s2", "Strana10 Výška kladného rozdielu riadok 2")>
	Public Property S10Kr4s2() As Decimal
		Get
			Return _S10Kr4s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr4s2", _S10Kr4s2, value)
		End Set
	End Property

	''' <summary>
	''' The column 3 group has rows 1 to 4, the same row count as column 2 and the period rows.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr1s3", "Strana10 Výška kladného rozdielu riadok 1")>
	Public Property S10Kr1s3() As Decimal
		Get
			Return _S10Kr1s3
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr1s3", _S10Kr1s3, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr3s3", "Strana10 Výška kladného rozdielu riadok 3")>
	Public Property S10Kr2s3() As Decimal
		Get
			Return _S10Kr2s3
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr2s3", _S10Kr2s3, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr3s3", "Strana10 Výška kladného rozdielu riadok 3")>
	Public Property S10Kr3s3() As Decimal
		Get
			Return _S10Kr3s3
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr3s3", _S10Kr3s3, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr4s3", "Strana10 Výška kladného rozdielu riadok 3")>
	Public Property S10Kr4s3() As Decimal
		Get
			Return _S10Kr4s3
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr4s3", _S10Kr4s3, value)
		End Set
	End Property

	''' <summary>
	''' The column 4 group has rows 1 to 5.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr1s4", "Strana10 Výška kladného rozdielu riadok 1")>
	Public Property S10Kr1s4() As Decimal
		Get
			Return _S10Kr1s4
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr1s4", _S10Kr1s4, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr2s4", "Strana10 Výška kladného rozdielu riadok 4")>
	Public Property S10Kr2s4() As Decimal
		Get
			Return _S10Kr2s4
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr2s4", _S10Kr2s4, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr3s4", "Strana10 Výška kladného rozdielu riadok 4")>
	Public Property S10Kr3s4() As Decimal
		Get
			Return _S10Kr3s4
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr3s4", _S10Kr3s4, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr4s4", "Strana10 Výška kladného rozdielu riadok 4")>
	Public Property S10Kr4s4() As Decimal
		Get
			Return _S10Kr4s4
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr4s4", _S10Kr4s4, value)
		End Set
	End Property
	''' <summary>
	''' Row 5 exists only in columns 4 and 5 of this table. Any loop over rows 1 to 5 must skip the
	''' periods and columns 2 and 3 at row 5.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr5s4", "Strana10 Výška kladného rozdielu riadok 5")>
	Public Property S10Kr5s4() As Decimal
		Get
			Return _S10Kr5s4
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr5s4", _S10Kr5s4, value)
		End Set
	End Property

	''' <summary>
	''' Column 5 has rows 1 to 5, like column 4.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr1s5", "Strana10 Výška kladného rozdielu riadok 1")>
	Public Property S10Kr1s5() As Decimal
		Get
			Return _S10Kr1s5
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr1s5", _S10Kr1s5, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr2s5", "Strana10 Výška kladného rozdielu riadok 5")>
	Public Property S10Kr2s5() As Decimal
		Get
			Return _S10Kr2s5
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr2s5", _S10Kr2s5, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr3s5", "Strana10 Výška kladného rozdielu riadok 5")>
	Public Property S10Kr3s5() As Decimal
		Get
			Return _S10Kr3s5
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr3s5", _S10Kr3s5, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr4s5", "Strana10 Výška kladného rozdielu riadok 4")>
	Public Property S10Kr4s5() As Decimal
		Get
			Return _S10Kr4s5
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr4s5", _S10Kr4s5, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10Kr5s5", "Strana10 Výška kladného rozdielu riadok 5")>
	Public Property S10Kr5s5() As Decimal
		Get
			Return _S10Kr5s5
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10Kr5s5", _S10Kr5s5, value)
		End Set
	End Property

	''' <summary>
	''' S10lr1 to S10lr5 form a one-column list, read as L row 1 to 5 from the name and caption.
	''' Each is a separate Decimal with no link to the K table above.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10lr1", "Strana10 L1")>
	Public Property S10lr1() As Decimal
		Get
			Return _S10lr1
		End Get
		Set(ByVal value As Decimal)
			' Setting L1 leaves L2 to L5 untouched. Any total over these rows is kept outside this
			' class, not updated here.
			SetPropertyValue(Of Decimal)("S10lr1", _S10lr1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10lr2", "Strana10 L2")>
	Public Property S10lr2() As Decimal
		Get
			Return _S10lr2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10lr2", _S10lr2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10lr3", "Strana10 L3")>
	Public Property S10lr3() As Decimal
		Get
			Return _S10lr3
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10lr3", _S10lr3, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10lr4", "Strana10 L4")>
	Public Property S10lr4() As Decimal
		Get
			Return _S10lr4
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10lr4", _S10lr4, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10lr5", "Strana10 L5")>
	Public Property S10lr5() As Decimal
		Get
			Return _S10lr5
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10lr5", _S10lr5, value)
		End Set
	End Property

	''' <summary>
	''' In the paragraf17F block, rows 01 to 06 and 14 to 16 have two columns (s1, s2), and rows 07
	''' to 13 have one value with no column suffix. So S10par17Fr03s2 exists, but S10par17Fr08s2
	''' does not.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr01s1", "Strana10 paragraf17F r01 stĺpec1")>
	Public Property S10par17Fr01s1() As Decimal
		Get
			Return _s10par17Fr01s1
		End Get
		Set(ByVal value As Decimal)
			' Column 1 and column 2 of a row are separate fields. Setting one raises a change only
			' for that property name, never for its partner.
			SetPropertyValue(Of Decimal)("S10par17Fr01s1", _s10par17Fr01s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr01s2", "Strana10 paragraf17F r01 stĺpec2")>
	Public Property S10par17Fr01s2() As Decimal
		Get
			Return _s10par17Fr01s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr01s2", _s10par17Fr01s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr02s1", "Strana10 paragraf17F r02 stĺpec1")>
	Public Property S10par17Fr02s1() As Decimal
		Get
			Return _s10par17Fr02s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr02s1", _s10par17Fr02s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr02s2", "Strana10 paragraf17F r02 stĺpec2")>
	Public Property S10par17Fr02s2() As Decimal
		Get
			Return _s10par17Fr02s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr02s2", _s10par17Fr02s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr03s1", "Strana10 paragraf17F r03 stĺpec1")>
	Public Property S10par17Fr03s1() As Decimal
		Get
			Return _s10par17Fr03s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr03s1", _s10par17Fr03s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr03s2", "Strana10 paragraf17F r03 stĺpec2")>
	Public Property S10par17Fr03s2() As Decimal
		Get
			Return _s10par17Fr03s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr03s2", _s10par17Fr03s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr04s1", "Strana10 paragraf17F r04 stĺpec1")>
	Public Property S10par17Fr04s1() As Decimal
		Get
			Return _s10par17Fr04s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr04s1", _s10par17Fr04s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr04s2", "Strana10 paragraf17F r04 stĺpec2")>
	Public Property S10par17Fr04s2() As Decimal
		Get
			Return _s10par17Fr04s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr04s2", _s10par17Fr04s2, value)
		End Set
	End Property
	''' <summary>
	''' Rows 05 and 06 end the first two-column part of the paragraf17F block.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr05s1", "Strana10 paragraf17F r05 stĺpec1")>
	Public Property S10par17Fr05s1() As Decimal
		Get
			Return _s10par17Fr05s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr05s1", _s10par17Fr05s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr05s2", "Strana10 paragraf17F r05 stĺpec2")>
	Public Property S10par17Fr05s2() As Decimal
		Get
			Return _s10par17Fr05s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr05s2", _s10par17Fr05s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr06s1", "Strana10 paragraf17F r06 stĺpec1")>
	Public Property S10par17Fr06s1() As Decimal
		Get
			Return _s10par17Fr06s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr06s1", _s10par17Fr06s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr06s2", "Strana10 paragraf17F r06 stĺpec2")>
	Public Property S10par17Fr06s2() As Decimal
		Get
			Return _s10par17Fr06s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr06s2", _s10par17Fr06s2, value)
		End Set
	End Property

	''' <summary>
	''' Rows 07, 08 and 09 each hold a single Decimal. Their names end at the row number, so code
	''' that adds an s1 or s2 suffix to these rows will not find a property.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr07", "Strana10 paragraf17F r07")>
	Public Property S10par17Fr07() As Decimal
		Get
			Return _s10par17Fr07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr07", _s10par17Fr07, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr08", "Strana10 paragraf17F r08")>
	Public Property S10par17Fr08() As Decimal
		Get
			Return _s10par17Fr08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr08", _s10par17Fr08, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr09", "Strana10 paragraf17F r09")>
	Public Property S10par17Fr09() As Decimal
		Get
			Return _s10par17Fr09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr09", _s10par17Fr09, value)
		End Set
	End Property

	''' <summary>
	''' Rows 10 to 13 continue the single-value part, each stored and notified on its own.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr10", "Strana10 paragraf17F r10")>
	Public Property S10par17Fr10() As Decimal
		Get
			Return _s10par17Fr10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr10", _s10par17Fr10, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr11", "Strana10 paragraf17F r11")>
	Public Property S10par17Fr11() As Decimal
		Get
			Return _s10par17Fr11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr11", _s10par17Fr11, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr12", "Strana10 paragraf17F r12")>
	Public Property S10par17Fr12() As Decimal
		Get
			Return _s10par17Fr12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr12", _s10par17Fr12, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr13", "Strana10 paragraf17F r13")>
	Public Property S10par17Fr13() As Decimal
		Get
			Return _s10par17Fr13
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr13", _s10par17Fr13, value)
		End Set
	End Property
	''' <summary>
	''' Row 14 brings back the two-column layout, which continues through row 16.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr14s1", "Strana10 paragraf17F r14 stĺpec1")>
	Public Property S10par17Fr14s1() As Decimal
		Get
			Return _s10par17Fr14s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr14s1", _s10par17Fr14s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr14s2", "Strana10 paragraf17F r14 stĺpec2")>
	Public Property S10par17Fr14s2() As Decimal
		Get
			Return _s10par17Fr14s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr14s2", _s10par17Fr14s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr15s1", "Strana10 paragraf17F r15 stĺpec1")>
	Public Property S10par17Fr15s1() As Decimal
		Get
			Return _s10par17Fr15s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr15s1", _s10par17Fr15s1, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr15s2", "Strana10 paragraf17F r15 stĺpec2")>
	Public Property S10par17Fr15s2() As Decimal
		Get
			Return _s10par17Fr15s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr15s2", _s10par17Fr15s2, value)
		End Set
	End Property
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr16s1", "Strana10 paragraf17F r16 stĺpec1")>
	Public Property S10par17Fr16s1() As Decimal
		Get
			Return _s10par17Fr16s1
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr16s1", _s10par17Fr16s1, value)
		End Set
	End Property
	''' <summary>
	''' This is the last property of the block: row 16, column 2 of paragraf17F. It is stored and
	''' notified like every other Decimal cell here.
	''' </summary>
	<DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr16s2", "Strana10 paragraf17F r16 stĺpec2")>
	Public Property S10par17Fr16s2() As Decimal
		Get
			Return _s10par17Fr16s2
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("S10par17Fr16s2", _s10par17Fr16s2, value)
		End Set
	End Property


#End Region
End Class
