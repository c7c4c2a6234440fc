' Exposes the columns of two tables as typed, read-only properties. Karty and Karty_Dop1 both
' inherit from VfpDbf and declare nothing except getters. Each getter passes a column-name literal
' equal to its own name to one of the inherited GetRow helpers and returns that column's value for
' the row the base class currently points at, so position and data access stay in VfpDbf. Integer
' and long columns are widened with New Decimal, so every numeric property is typed Decimal, and
' the other columns come back as String, Date or Boolean. No getter writes, caches, combines or
' checks values, and none depends on another, so properties can be read in any order.
Namespace EcoSun.Dbf.Import
	''' <summary>
	''' Karty groups its getters into single columns and numbered families. The monthly families
	''' skp, skv, prijem, vydaj, pi, vi and pon run from 01 to 12. The price families cena_p,
	''' cena_pNd, cens_p, cens_pNd, prir and dat_zmc run from 1 to 6, with dat_zmc starting at 0.
	''' Overridable lets a derived class replace any single getter without touching the rest.
	''' </summary>
	Public Class Karty
		Inherits VfpDbf

		''' <summary>
		''' Typ
		''' </summary>
		Public Overridable ReadOnly Property z As String
			Get
				' The literal must match the table's column name exactly, because the getter adds
				' no mapping of its own. Renaming the property leaves the column name in the
				' string unchanged.
				Return GetRowString("z")
			End Get
		End Property

		''' <summary>
		''' C-txt
		''' </summary>
		Public Overridable ReadOnly Property typ As String
			Get
				' Read as plain text. typ_cien and btyp_cien further down are different columns
				' with their own getters and do not feed this one.
				Return GetRowString("typ")
			End Get
		End Property

		''' <summary>
		''' C-txt
		''' </summary>
		Public Overridable ReadOnly Property matskup As String
			Get
				' Like the other string getters, this one returns whatever GetRowString yields and
				' adds no trimming, padding or case change of its own.
				Return GetRowString("matskup")
			End Get
		End Property

		''' <summary>
		''' C-txt
		''' </summary>
		Public Overridable ReadOnly Property nazov As String
			Get
				' nazov, nazov2 and nazov3 are three independent columns. No getter joins them, so
				' a caller wanting a combined text must concatenate the parts itself.
				Return GetRowString("nazov")
			End Get
		End Property

		''' <summary>
		''' C-txt
		''' </summary>
		Public Overridable ReadOnly Property nazov2 As String
			Get
				' The second of the three nazov columns, read on its own with no dependence on
				' nazov or nazov3.
				Return GetRowString("nazov2")
			End Get
		End Property

		''' <summary>
		''' C-txt
		''' </summary>
		Public Overridable ReadOnly Property nazov3 As String
			Get
				' The third of the three nazov columns. Empty values pass through exactly as the
				' base helper returns them.
				Return GetRowString("nazov3")
			End Get
		End Property

		''' <summary>
		''' C-txt
		''' </summary>
		Public Overridable ReadOnly Property ean As String
			Get
				' Kept as String rather than a number, so leading zeros survive and no numeric
				' parsing happens here.
				Return GetRowString("ean")
			End Get
		End Property

		''' <summary>
		''' Sed 13
		''' </summary>
		Public Overridable ReadOnly Property jkpov As String
			Get
				' A string getter. Its content is not validated or reformatted before it is
				' returned.
				Return GetRowString("jkpov")
			End Get
		End Property

		''' <summary>
		''' ?rozli?itelné „I/S“
		''' </summary>
		Public Overridable ReadOnly Property dph As Decimal
			Get
				' The column is read through the integer helper and then widened, for example a
				' stored 20 becomes 20D. Any Integer value fits a Decimal exactly, so the
				' conversion cannot overflow or round.
				Return New Decimal(GetRowInteger("dph"))
			End Get
		End Property

		''' <summary>
		''' Spotrebná daň sek 201
		''' </summary>
		Public Overridable ReadOnly Property spotdan As Decimal
			Get
				' Unlike dph just above, spotdan is read directly as Decimal, so fractional digits
				' from the column reach the caller. When adding a field, pick the helper that
				' matches how the column is stored.
				Return GetRowDecimal("spotdan")
			End Get
		End Property

		''' <summary>
		''' Z?kladná
		''' </summary>
		Public Overridable ReadOnly Property mj As String
			Get
				' A two-letter column read as text. mj01, mj2 and mj2x are separate columns with
				' their own getters.
				Return GetRowString("mj")
			End Get
		End Property

		''' <summary>
		''' Extra
		''' </summary>
		Public Overridable ReadOnly Property mj01 As String
			Get
				' A separate column from mj. Neither getter falls back on the other when one of
				' them is empty.
				Return GetRowString("mj01")
			End Get
		End Property

		''' <summary>
		''' Z?kladnej merate
		''' </summary>
		Public Overridable ReadOnly Property hmot_mj As Decimal
			Get
				' A decimal column with no scaling applied, so the value comes back exactly as the
				' base helper yields it.
				Return GetRowDecimal("hmot_mj")
			End Get
		End Property

		''' <summary>
		''' Extra
		''' </summary>
		Public Overridable ReadOnly Property pocet_mj As Decimal
			Get
				' Read as Decimal. No relation to hmot_mj or pocmj_mat is enforced or computed
				' here.
				Return GetRowDecimal("pocet_mj")
			End Get
		End Property

		''' <summary>
		''' M?s
		''' </summary>
		Public Overridable ReadOnly Property zivotnost As Decimal
			Get
				' Another integer column widened to Decimal, so 36 in the table comes back as 36D,
				' with no fractional part possible from this path.
				Return New Decimal(GetRowInteger("zivotnost"))
			End Get
		End Property

		''' <summary>
		''' Pred.cena skl.
		''' </summary>
		Public Overridable ReadOnly Property cenaskl As Decimal
			Get
				' A decimal column read straight through. Other price-like columns in this class
				' are fetched by their own getters and never derived from this one.
				Return GetRowDecimal("cenaskl")
			End Get
		End Property

		''' <summary>
		''' Január
		''' </summary>
		Public Overridable ReadOnly Property skp01 As Decimal
			Get
				' skp01 opens a run of twelve columns skp01 to skp12. Their numeric suffixes line
				' up with the month names in the summaries, so a caller picks a month by choosing
				' the property, for example 03 for Marec.
				Return GetRowDecimal("skp01")
			End Get
		End Property

		''' <summary>
		''' Február
		''' </summary>
		Public Overridable ReadOnly Property skp02 As Decimal
			Get
				' Second of the skp run. There is no indexer or array view, so iterating months
				' means calling the twelve getters one by one.
				Return GetRowDecimal("skp02")
			End Get
		End Property

		''' <summary>
		''' Marec
		''' </summary>
		Public Overridable ReadOnly Property skp03 As Decimal
			Get
				' Third of the skp run, read independently of its neighbours.
				Return GetRowDecimal("skp03")
			End Get
		End Property

		''' <summary>
		''' Apríl
		''' </summary>
		Public Overridable ReadOnly Property skp04 As Decimal
			Get
				' Fourth of the skp run. Decimal values come through with whatever scale the
				' helper returns.
				Return GetRowDecimal("skp04")
			End Get
		End Property

		''' <summary>
		''' Máj
		''' </summary>
		Public Overridable ReadOnly Property skp05 As Decimal
			Get
				' Fifth of the skp run.
				Return GetRowDecimal("skp05")
			End Get
		End Property

		''' <summary>
		''' Jún
		''' </summary>
		Public Overridable ReadOnly Property skp06 As Decimal
			Get
				' Sixth of the skp run.
				Return GetRowDecimal("skp06")
			End Get
		End Property

		''' <summary>
		''' Júl
		''' </summary>
		Public Overridable ReadOnly Property skp07 As Decimal
			Get
				' Seventh of the skp run.
				Return GetRowDecimal("skp07")
			End Get
		End Property

		''' <summary>
		''' August
		''' </summary>
		Public Overridable ReadOnly Property skp08 As Decimal
			Get
				' Eighth of the skp run.
				Return GetRowDecimal("skp08")
			End Get
		End Property

		''' <summary>
		''' September
		''' </summary>
		Public Overridable ReadOnly Property skp09 As Decimal
			Get
				' Ninth of the skp run. Suffixes are zero-padded to two digits, so column names
				' sort in month order.
				Return GetRowDecimal("skp09")
			End Get
		End Property

		''' <summary>
		''' Október
		''' </summary>
		Public Overridable ReadOnly Property skp10 As Decimal
			Get
				' Tenth of the skp run.
				Return GetRowDecimal("skp10")
			End Get
		End Property

		''' <summary>
		''' November
		''' </summary>
		Public Overridable ReadOnly Property skp11 As Decimal
			Get
				' Eleventh of the skp run.
				Return GetRowDecimal("skp11")
			End Get
		End Property

		''' <summary>
		''' December
		''' </summary>
		Public Overridable ReadOnly Property skp12 As Decimal
			Get
				' Last of the skp run. There is no thirteenth column, and no total or aggregate
				' getter for the series.
				Return GetRowDecimal("skp12")
			End Get
		End Property

		''' <summary>
		''' Január
		''' </summary>
		Public Overridable ReadOnly Property skv01 As Decimal
			Get
				' skv01 to skv12 mirror the skp run with the same suffixes. A value for month N in
				' one series and month N in the other are separate columns read by separate calls.
				Return GetRowDecimal("skv01")
			End Get
		End Property

		''' <summary>
		''' Február
		''' </summary>
		Public Overridable ReadOnly Property skv02 As Decimal
			Get
				' Second of the skv run.
				Return GetRowDecimal("skv02")
			End Get
		End Property

		''' <summary>
		''' Marec
		''' </summary>
		Public Overridable ReadOnly Property skv03 As Decimal
			Get
				' Third of the skv run.
				Return GetRowDecimal("skv03")
			End Get
		End Property

		''' <summary>
		''' Apríl
		''' </summary>
		Public Overridable ReadOnly Property skv04 As Decimal
			Get
				' Fourth of the skv run.
				Return GetRowDecimal("skv04")
			End Get
		End Property

		''' <summary>
		''' Máj
		''' </summary>
		Public Overridable ReadOnly Property skv05 As Decimal
			Get
				' Fifth of the skv run.
				Return GetRowDecimal("skv05")
			End Get
		End Property

		''' <summary>
		''' Jún
		''' </summary>
		Public Overridable ReadOnly Property skv06 As Decimal
			Get
				' Sixth of the skv run.
				Return GetRowDecimal("skv06")
			End Get
		End Property

		''' <summary>
		''' Júl
		''' </summary>
		Public Overridable ReadOnly Property skv07 As Decimal
			Get
				' Seventh of the skv run.
				Return GetRowDecimal("skv07")
			End Get
		End Property

		''' <summary>
		''' August
		''' </summary>
		Public Overridable ReadOnly Property skv08 As Decimal
			Get
				' Eighth of the skv run.
				Return GetRowDecimal("skv08")
			End Get
		End Property

		''' <summary>
		''' September
		''' </summary>
		Public Overridable ReadOnly Property skv09 As Decimal
			Get
				' Ninth of the skv run.
				Return GetRowDecimal("skv09")
			End Get
		End Property

		''' <summary>
		''' Október
		''' </summary>
		Public Overridable ReadOnly Property skv10 As Decimal
			Get
				' Tenth of the skv run.
				Return GetRowDecimal("skv10")
			End Get
		End Property

		''' <summary>
		''' November
		''' </summary>
		Public Overridable ReadOnly Property skv11 As Decimal
			Get
				' Eleventh of the skv run.
				Return GetRowDecimal("skv11")
			End Get
		End Property

		''' <summary>
		''' December
		''' </summary>
		Public Overridable ReadOnly Property skv12 As Decimal
			Get
				' Last of the skv run, closing the twelve monthly columns.
				Return GetRowDecimal("skv12")
			End Get
		End Property

		''' <summary>
		''' Cena 01
		''' </summary>
		Public Overridable ReadOnly Property cena_p1 As Decimal
			Get
				' cena_p1 starts a group of four columns per number: cena_pN, cena_pNd, cens_pN
				' and cens_pNd. The group repeats here for N = 2 and 3, and later for 4, 5 and 6.
				' No getter computes one member of a group from another.
				Return GetRowDecimal("cena_p1")
			End Get
		End Property

		''' <summary>
		''' Cena 01 dana
		''' </summary>
		Public Overridable ReadOnly Property cena_p1d As Decimal
			Get
				' The d-suffixed partner of cena_p1, stored and read as its own column rather than
				' derived from cena_p1.
				Return GetRowDecimal("cena_p1d")
			End Get
		End Property

		''' <summary>
		''' Cena s01
		''' </summary>
		Public Overridable ReadOnly Property cens_p1 As Decimal
			Get
				' First cens column of group 1, independent of the cena_p columns beside it.
				Return GetRowDecimal("cens_p1")
			End Get
		End Property

		''' <summary>
		''' Cena s01 dana
		''' </summary>
		Public Overridable ReadOnly Property cens_p1d As Decimal
			Get
				' Closes group 1. All four group members are plain Decimal reads.
				Return GetRowDecimal("cens_p1d")
			End Get
		End Property

		''' <summary>
		''' Cena 02
		''' </summary>
		Public Overridable ReadOnly Property cena_p2 As Decimal
			Get
				' Group 2 repeats the same four-column pattern with suffix 2.
				Return GetRowDecimal("cena_p2")
			End Get
		End Property

		''' <summary>
		''' Cena 02 dana
		''' </summary>
		Public Overridable ReadOnly Property cena_p2d As Decimal
			Get
				' The d partner of cena_p2.
				Return GetRowDecimal("cena_p2d")
			End Get
		End Property

		''' <summary>
		''' Cena s02
		''' </summary>
		Public Overridable ReadOnly Property cens_p2 As Decimal
			Get
				' The cens column of group 2.
				Return GetRowDecimal("cens_p2")
			End Get
		End Property

		''' <summary>
		''' Cena s02 dana
		''' </summary>
		Public Overridable ReadOnly Property cens_p2d As Decimal
			Get
				' Closes group 2.
				Return GetRowDecimal("cens_p2d")
			End Get
		End Property

		''' <summary>
		''' Cena 03
		''' </summary>
		Public Overridable ReadOnly Property cena_p3 As Decimal
			Get
				' Group 3 follows the same pattern. Groups 4 to 6 appear further down, after
				' stvrta, piata and siesta.
				Return GetRowDecimal("cena_p3")
			End Get
		End Property

		''' <summary>
		''' Cena 03 dana
		''' </summary>
		Public Overridable ReadOnly Property cena_p3d As Decimal
			Get
				' The d partner of cena_p3.
				Return GetRowDecimal("cena_p3d")
			End Get
		End Property

		''' <summary>
		''' Cena s03
		''' </summary>
		Public Overridable ReadOnly Property cens_p3 As Decimal
			Get
				' The cens column of group 3.
				Return GetRowDecimal("cens_p3")
			End Get
		End Property

		''' <summary>
		''' Cena s03 dana
		''' </summary>
		Public Overridable ReadOnly Property cens_p3d As Decimal
			Get
				' Closes group 3. The prir columns for groups 1 to 3 follow as a block, whereas
				' from group 4 on each prir sits right after its own quartet.
				Return GetRowDecimal("cens_p3d")
			End Get
		End Property

		''' <summary>
		''' prir1 to prir3 are listed together after the three quartets. Declaration order in the
		''' class does not affect which column is read.
		''' </summary>
		Public Overridable ReadOnly Property prir1 As Decimal
			Get
				Return GetRowDecimal("prir1")
			End Get
		End Property

		''' <summary>
		''' Second of the prir columns, read as Decimal.
		''' </summary>
		Public Overridable ReadOnly Property prir2 As Decimal
			Get
				Return GetRowDecimal("prir2")
			End Get
		End Property

		''' <summary>
		''' Third of the prir columns. prir4 to prir6 come later with their own groups.
		''' </summary>
		Public Overridable ReadOnly Property prir3 As Decimal
			Get
				Return GetRowDecimal("prir3")
			End Get
		End Property

		''' <summary>
		''' Date numbering starts at 0 while the price groups start at 1, so dat_zmc0 has no cena_p0
		''' partner in this class.
		''' </summary>
		Public Overridable ReadOnly Property dat_zmc0 As Date
			Get
				' What comes back for an empty date cell is decided by GetRowDate. The getter adds
				' no default of its own.
				Return GetRowDate("dat_zmc0")
			End Get
		End Property

		''' <summary>
		''' Zm.datum ceny
		''' </summary>
		Public Overridable ReadOnly Property dat_zmc1 As Date
			Get
				' First of the dated columns that pair by number with price group 1.
				Return GetRowDate("dat_zmc1")
			End Get
		End Property

		''' <summary>
		''' Zm.datum scen
		''' </summary>
		Public Overridable ReadOnly Property dat_zmc2 As Date
			Get
				' Paired by number with group 2.
				Return GetRowDate("dat_zmc2")
			End Get
		End Property

		''' <summary>
		''' Zm.datum akcie
		''' </summary>
		Public Overridable ReadOnly Property dat_zmc3 As Date
			Get
				' Paired by number with group 3. dat_zmc4 to dat_zmc6 appear later next to their
				' groups.
				Return GetRowDate("dat_zmc3")
			End Get
		End Property

		''' <summary>
		''' Pred.cena noc.
		''' </summary>
		Public Overridable ReadOnly Property cena_n As Decimal
			Get
				' cena_n and cens_n form a separate pair outside the numbered groups and are read
				' independently.
				Return GetRowDecimal("cena_n")
			End Get
		End Property

		''' <summary>
		''' Cena s noc.
		''' </summary>
		Public Overridable ReadOnly Property cens_n As Decimal
			Get
				' Partner of cena_n, with no arithmetic link enforced here.
				Return GetRowDecimal("cens_n")
			End Get
		End Property

		''' <summary>
		''' C-03 Kód zlavy
		''' </summary>
		Public Overridable ReadOnly Property kod_zlavy As String
			Get
				' Returned as text even though the content may look numeric, so no parsing or
				' range check happens in this getter.
				Return GetRowString("kod_zlavy")
			End Get
		End Property

		''' <summary>
		''' Po?iato?ný stav
		''' </summary>
		Public Overridable ReadOnly Property pocstav As Decimal
			Get
				' pocstav precedes the prijem and vydaj monthly series and okstav follows them.
				' Each value is read from its own column, and nothing here recomputes okstav from
				' the others.
				Return GetRowDecimal("pocstav")
			End Get
		End Property

		''' <summary>
		''' Január
		''' </summary>
		Public Overridable ReadOnly Property prijem01 As Decimal
			Get
				' prijem01 to prijem12 form a twelve-column monthly series with the same suffix
				' scheme as skp and skv.
				Return GetRowDecimal("prijem01")
			End Get
		End Property

		''' <summary>
		''' Február
		''' </summary>
		Public Overridable ReadOnly Property prijem02 As Decimal
			Get
				' Second of the prijem run.
				Return GetRowDecimal("prijem02")
			End Get
		End Property

		''' <summary>
		''' Marec
		''' </summary>
		Public Overridable ReadOnly Property prijem03 As Decimal
			Get
				' Third of the prijem run.
				Return GetRowDecimal("prijem03")
			End Get
		End Property

		''' <summary>
		''' Apríl
		''' </summary>
		Public Overridable ReadOnly Property prijem04 As Decimal
			Get
				' Fourth of the prijem run.
				Return GetRowDecimal("prijem04")
			End Get
		End Property

		''' <summary>
		''' Máj
		''' </summary>
		Public Overridable ReadOnly Property prijem05 As Decimal
			Get
				' Fifth of the prijem run.
				Return GetRowDecimal("prijem05")
			End Get
		End Property

		''' <summary>
		''' Jún
		''' </summary>
		Public Overridable ReadOnly Property prijem06 As Decimal
			Get
				' Sixth of the prijem run.
				Return GetRowDecimal("prijem06")
			End Get
		End Property

		''' <summary>
		''' Júl
		''' </summary>
		Public Overridable ReadOnly Property prijem07 As Decimal
			Get
				' Seventh of the prijem run.
				Return GetRowDecimal("prijem07")
			End Get
		End Property

		''' <summary>
		''' August
		''' </summary>
		Public Overridable ReadOnly Property prijem08 As Decimal
			Get
				' Eighth of the prijem run.
				Return GetRowDecimal("prijem08")
			End Get
		End Property

		''' <summary>
		''' September
		''' </summary>
		Public Overridable ReadOnly Property prijem09 As Decimal
			Get
				' Ninth of the prijem run.
				Return GetRowDecimal("prijem09")
			End Get
		End Property

		''' <summary>
		''' Október
		''' </summary>
		Public Overridable ReadOnly Property prijem10 As Decimal
			Get
				' Tenth of the prijem run.
				Return GetRowDecimal("prijem10")
			End Get
		End Property

		''' <summary>
		''' November
		''' </summary>
		Public Overridable ReadOnly Property prijem11 As Decimal
			Get
				' Eleventh of the prijem run.
				Return GetRowDecimal("prijem11")
			End Get
		End Property

		''' <summary>
		''' December
		''' </summary>
		Public Overridable ReadOnly Property prijem12 As Decimal
			Get
				' Last of the prijem run.
				Return GetRowDecimal("prijem12")
			End Get
		End Property

		''' <summary>
		''' Január
		''' </summary>
		Public Overridable ReadOnly Property vydaj01 As Decimal
			Get
				' vydaj01 to vydaj12 run in parallel with prijem, suffix for suffix, and are read
				' as separate columns.
				Return GetRowDecimal("vydaj01")
			End Get
		End Property

		''' <summary>
		''' Február
		''' </summary>
		Public Overridable ReadOnly Property vydaj02 As Decimal
			Get
				' Second of the vydaj run.
				Return GetRowDecimal("vydaj02")
			End Get
		End Property

		''' <summary>
		''' Marec
		''' </summary>
		Public Overridable ReadOnly Property vydaj03 As Decimal
			Get
				' Third of the vydaj run.
				Return GetRowDecimal("vydaj03")
			End Get
		End Property

		''' <summary>
		''' Apríl
		''' </summary>
		Public Overridable ReadOnly Property vydaj04 As Decimal
			Get
				' Fourth of the vydaj run.
				Return GetRowDecimal("vydaj04")
			End Get
		End Property

		''' <summary>
		''' Máj
		''' </summary>
		Public Overridable ReadOnly Property vydaj05 As Decimal
			Get
				' Fifth of the vydaj run.
				Return GetRowDecimal("vydaj05")
			End Get
		End Property

		''' <summary>
		''' Jún
		''' </summary>
		Public Overridable ReadOnly Property vydaj06 As Decimal
			Get
				' Sixth of the vydaj run.
				Return GetRowDecimal("vydaj06")
			End Get
		End Property

		''' <summary>
		''' Júl
		''' </summary>
		Public Overridable ReadOnly Property vydaj07 As Decimal
			Get
				' Seventh of the vydaj run.
				Return GetRowDecimal("vydaj07")
			End Get
		End Property

		''' <summary>
		''' August
		''' </summary>
		Public Overridable ReadOnly Property vydaj08 As Decimal
			Get
				' Eighth of the vydaj run.
				Return GetRowDecimal("vydaj08")
			End Get
		End Property

		''' <summary>
		''' September
		''' </summary>
		Public Overridable ReadOnly Property vydaj09 As Decimal
			Get
				' Ninth of the vydaj run.
				Return GetRowDecimal("vydaj09")
			End Get
		End Property

		''' <summary>
		''' Október
		''' </summary>
		Public Overridable ReadOnly Property vydaj10 As Decimal
			Get
				' Tenth of the vydaj run.
				Return GetRowDecimal("vydaj10")
			End Get
		End Property

		''' <summary>
		''' November
		''' </summary>
		Public Overridable ReadOnly Property vydaj11 As Decimal
			Get
				' Eleventh of the vydaj run.
				Return GetRowDecimal("vydaj11")
			End Get
		End Property

		''' <summary>
		''' December
		''' </summary>
		Public Overridable ReadOnly Property vydaj12 As Decimal
			Get
				' Last of the vydaj run.
				Return GetRowDecimal("vydaj12")
			End Get
		End Property

		''' <summary>
		''' Kone?ný stav
		''' </summary>
		Public Overridable ReadOnly Property okstav As Decimal
			Get
				' Read straight from its column, so if a caller needs it consistent with pocstav
				' and the monthly series, that check has to be made outside this class.
				Return GetRowDecimal("okstav")
			End Get
		End Property

		''' <summary>
		''' Pr.zis.do p?iem.cena sk.
		''' </summary>
		Public Overridable ReadOnly Property psi As Decimal
			Get
				' psi stands before pi01 to pi12, in the same way pson stands before pon01 to
				' pon12 further down.
				Return GetRowDecimal("psi")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Január
		''' </summary>
		Public Overridable ReadOnly Property pi01 As Decimal
			Get
				' First of the pi monthly run, with the same 01 to 12 suffix scheme as the other
				' series.
				Return GetRowDecimal("pi01")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Február
		''' </summary>
		Public Overridable ReadOnly Property pi02 As Decimal
			Get
				' Second of the pi run.
				Return GetRowDecimal("pi02")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Marec
		''' </summary>
		Public Overridable ReadOnly Property pi03 As Decimal
			Get
				' Third of the pi run.
				Return GetRowDecimal("pi03")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Apríl
		''' </summary>
		Public Overridable ReadOnly Property pi04 As Decimal
			Get
				' Fourth of the pi run.
				Return GetRowDecimal("pi04")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Máj
		''' </summary>
		Public Overridable ReadOnly Property pi05 As Decimal
			Get
				' Fifth of the pi run.
				Return GetRowDecimal("pi05")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Jún
		''' </summary>
		Public Overridable ReadOnly Property pi06 As Decimal
			Get
				' Sixth of the pi run.
				Return GetRowDecimal("pi06")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Júl
		''' </summary>
		Public Overridable ReadOnly Property pi07 As Decimal
			Get
				' Seventh of the pi run.
				Return GetRowDecimal("pi07")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. August
		''' </summary>
		Public Overridable ReadOnly Property pi08 As Decimal
			Get
				' Eighth of the pi run.
				Return GetRowDecimal("pi08")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. September
		''' </summary>
		Public Overridable ReadOnly Property pi09 As Decimal
			Get
				' Ninth of the pi run.
				Return GetRowDecimal("pi09")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. Október
		''' </summary>
		Public Overridable ReadOnly Property pi10 As Decimal
			Get
				' Tenth of the pi run.
				Return GetRowDecimal("pi10")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. November
		''' </summary>
		Public Overridable ReadOnly Property pi11 As Decimal
			Get
				' Eleventh of the pi run.
				Return GetRowDecimal("pi11")
			End Get
		End Property

		''' <summary>
		''' Pr.zisk. December
		''' </summary>
		Public Overridable ReadOnly Property pi12 As Decimal
			Get
				' Last of the pi run.
				Return GetRowDecimal("pi12")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Január
		''' </summary>
		Public Overridable ReadOnly Property vi01 As Decimal
			Get
				' vi01 to vi12 mirror the pi series by suffix.
				Return GetRowDecimal("vi01")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Február
		''' </summary>
		Public Overridable ReadOnly Property vi02 As Decimal
			Get
				' Second of the vi run.
				Return GetRowDecimal("vi02")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Marec
		''' </summary>
		Public Overridable ReadOnly Property vi03 As Decimal
			Get
				' Third of the vi run.
				Return GetRowDecimal("vi03")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Apríl
		''' </summary>
		Public Overridable ReadOnly Property vi04 As Decimal
			Get
				' Fourth of the vi run.
				Return GetRowDecimal("vi04")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Máj
		''' </summary>
		Public Overridable ReadOnly Property vi05 As Decimal
			Get
				' Fifth of the vi run.
				Return GetRowDecimal("vi05")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Jún
		''' </summary>
		Public Overridable ReadOnly Property vi06 As Decimal
			Get
				' Sixth of the vi run.
				Return GetRowDecimal("vi06")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Júl
		''' </summary>
		Public Overridable ReadOnly Property vi07 As Decimal
			Get
				' Seventh of the vi run.
				Return GetRowDecimal("vi07")
			End Get
		End Property

		''' <summary>
		''' Úbytok. August
		''' </summary>
		Public Overridable ReadOnly Property vi08 As Decimal
			Get
				' Eighth of the vi run.
				Return GetRowDecimal("vi08")
			End Get
		End Property

		''' <summary>
		''' Úbytok. September
		''' </summary>
		Public Overridable ReadOnly Property vi09 As Decimal
			Get
				' Ninth of the vi run.
				Return GetRowDecimal("vi09")
			End Get
		End Property

		''' <summary>
		''' Úbytok. Október
		''' </summary>
		Public Overridable ReadOnly Property vi10 As Decimal
			Get
				' Tenth of the vi run.
				Return GetRowDecimal("vi10")
			End Get
		End Property

		''' <summary>
		''' Úbytok. November
		''' </summary>
		Public Overridable ReadOnly Property vi11 As Decimal
			Get
				' Eleventh of the vi run.
				Return GetRowDecimal("vi11")
			End Get
		End Property

		''' <summary>
		''' Úbytok. December
		''' </summary>
		Public Overridable ReadOnly Property vi12 As Decimal
			Get
				' Last of the vi run.
				Return GetRowDecimal("vi12")
			End Get
		End Property

		''' <summary>
		''' pson heads the pon series the way psi heads pi, and is read as a single Decimal column.
		''' </summary>
		Public Overridable ReadOnly Property pson As Decimal
			Get
				Return GetRowDecimal("pson")
			End Get
		End Property

		''' <summary>
		''' pon01 to pon12 form the seventh twelve-column monthly series in this class.
		''' </summary>
		Public Overridable ReadOnly Property pon01 As Decimal
			Get
				Return GetRowDecimal("pon01")
			End Get
		End Property

		''' <summary>
		''' Second of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon02 As Decimal
			Get
				Return GetRowDecimal("pon02")
			End Get
		End Property

		''' <summary>
		''' Third of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon03 As Decimal
			Get
				Return GetRowDecimal("pon03")
			End Get
		End Property

		''' <summary>
		''' Fourth of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon04 As Decimal
			Get
				Return GetRowDecimal("pon04")
			End Get
		End Property

		''' <summary>
		''' Fifth of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon05 As Decimal
			Get
				Return GetRowDecimal("pon05")
			End Get
		End Property

		''' <summary>
		''' Sixth of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon06 As Decimal
			Get
				Return GetRowDecimal("pon06")
			End Get
		End Property

		''' <summary>
		''' Seventh of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon07 As Decimal
			Get
				Return GetRowDecimal("pon07")
			End Get
		End Property

		''' <summary>
		''' Eighth of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon08 As Decimal
			Get
				Return GetRowDecimal("pon08")
			End Get
		End Property

		''' <summary>
		''' Ninth of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon09 As Decimal
			Get
				Return GetRowDecimal("pon09")
			End Get
		End Property

		''' <summary>
		''' Tenth of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon10 As Decimal
			Get
				Return GetRowDecimal("pon10")
			End Get
		End Property

		''' <summary>
		''' Eleventh of the pon run.
		''' </summary>
		Public Overridable ReadOnly Property pon11 As Decimal
			Get
				Return GetRowDecimal("pon11")
			End Get
		End Property

		Public Overridable ReadOnly Property pon12 As Decimal
			Get
				' Last of the pon run, ending the monthly families.
				Return GetRowDecimal("pon12")
			End Get
		End Property

		''' <summary>
		''' Min.stav
		''' </summary>
		Public Overridable ReadOnly Property minstav As Decimal
			Get
				' minstav and maxstav are read separately, and nothing here checks that minstav is
				' not above maxstav.
				Return GetRowDecimal("minstav")
			End Get
		End Property

		''' <summary>
		''' Max.stav
		''' </summary>
		Public Overridable ReadOnly Property maxstav As Decimal
			Get
				' Partner of minstav. A row with maxstav below minstav is returned as stored.
				Return GetRowDecimal("maxstav")
			End Get
		End Property

		''' <summary>
		''' Dátum vytvorenia
		''' </summary>
		Public Overridable ReadOnly Property datum As Date
			Get
				' datum, dat_p and dat_v are three independent Date columns. No ordering between
				' them is enforced.
				Return GetRowDate("datum")
			End Get
		End Property

		''' <summary>
		''' Datum pr.zisku
		''' </summary>
		Public Overridable ReadOnly Property dat_p As Date
			Get
				' A Date getter whose empty-value handling is left to GetRowDate.
				Return GetRowDate("dat_p")
			End Get
		End Property

		''' <summary>
		''' Datum úbytku
		''' </summary>
		Public Overridable ReadOnly Property dat_v As Date
			Get
				' Read independently of dat_p, with no comparison made between the two.
				Return GetRowDate("dat_v")
			End Get
		End Property

		Public Overridable ReadOnly Property hs As String
			Get
				' Two-letter column read as text. hs_k1 near the end is a different column.
				Return GetRowString("hs")
			End Get
		End Property

		Public Overridable ReadOnly Property matucet As String
			Get
				' String column, returned without trimming by this getter.
				Return GetRowString("matucet")
			End Get
		End Property

		Public Overridable ReadOnly Property mattyp As String
			Get
				' String column next to matucet, read on its own.
				Return GetRowString("mattyp")
			End Get
		End Property

		''' <summary>
		''' Poc.jedn.v obale
		''' </summary>
		Public Overridable ReadOnly Property obaln As Decimal
			Get
				' Integer column widened to Decimal, so 12 comes back as 12D.
				Return New Decimal(GetRowInteger("obaln"))
			End Get
		End Property

		''' <summary>
		''' Katal?gové ?íslo z?stupcu
		''' </summary>
		Public Overridable ReadOnly Property cmato As String
			Get
				' cmato and z_cmato are distinct columns despite their shared stem.
				Return GetRowString("cmato")
			End Get
		End Property

		''' <summary>
		''' Materiá+
		''' </summary>
		Public Overridable ReadOnly Property z_cmato As String
			Get
				' Read independently of cmato.
				Return GetRowString("z_cmato")
			End Get
		End Property

		''' <summary>
		''' Pocet mern.jedn. v obale
		''' </summary>
		Public Overridable ReadOnly Property pocmj_mat As Decimal
			Get
				' Decimal column read as stored. Compare obaln and obalo, which go through the
				' integer helper instead.
				Return GetRowDecimal("pocmj_mat")
			End Get
		End Property

		''' <summary>
		''' Vedo(ná)
		''' </summary>
		Public Overridable ReadOnly Property prva As Decimal
			Get
				' prva, druha, stvrta, piata and siesta all use GetRowInteger plus New Decimal, so
				' their values are whole numbers typed as Decimal.
				Return New Decimal(GetRowInteger("prva"))
			End Get
		End Property

		''' <summary>
		''' Podz.ucet
		''' </summary>
		Public Overridable ReadOnly Property druha As Decimal
			Get
				' Integer read widened, for example 4 becomes 4D. The full Integer range converts
				' exactly.
				Return New Decimal(GetRowInteger("druha"))
			End Get
		End Property

		''' <summary>
		''' Kod. zdroja
		''' </summary>
		Public Overridable ReadOnly Property z_cmat As String
			Get
				' The same column name z_cmat is also read by Karty_Dop1. The two getters belong
				' to unrelated types and share no code beyond the base helper.
				Return GetRowString("z_cmat")
			End Get
		End Property

		''' <summary>
		''' Kód zownej
		''' </summary>
		Public Overridable ReadOnly Property kod_zmen As String
			Get
				' Text column, read without any mapping of its value.
				Return GetRowString("kod_zmen")
			End Get
		End Property

		''' <summary>
		''' Datum zmeny
		''' </summary>
		Public Overridable ReadOnly Property dat_zmen As Date
			Get
				' Date column. Any empty-date default comes from GetRowDate.
				Return GetRowDate("dat_zmen")
			End Get
		End Property

		''' <summary>
		''' Identifik?cia pracovnej stanice
		''' </summary>
		Public Overridable ReadOnly Property ido As String
			Get
				' String column returned as the helper yields it.
				Return GetRowString("ido")
			End Get
		End Property

		''' <summary>
		''' Po?etkusov v obale
		''' </summary>
		Public Overridable ReadOnly Property obalo As Decimal
			Get
				' Integer column widened to Decimal, like obaln above.
				Return New Decimal(GetRowInteger("obalo"))
			End Get
		End Property

		''' <summary>
		''' 04 S vyr-cenou
		''' </summary>
		Public Overridable ReadOnly Property isvc As Boolean
			Get
				' Boolean column read through GetRowBoolean, so the conversion of the stored flag
				' to True or False is the helper's.
				Return GetRowBoolean("isvc")
			End Get
		End Property

		Public Overridable ReadOnly Property kusy As Decimal
			Get
				' kusy, kusy_p, kusy_r and kusy_k are four separate Decimal columns, and none is
				' derived from the others here.
				Return GetRowDecimal("kusy")
			End Get
		End Property

		Public Overridable ReadOnly Property kusy_p As Decimal
			Get
				' Second of the kusy family.
				Return GetRowDecimal("kusy_p")
			End Get
		End Property

		Public Overridable ReadOnly Property kusy_r As Decimal
			Get
				' Third of the kusy family.
				Return GetRowDecimal("kusy_r")
			End Get
		End Property

		Public Overridable ReadOnly Property kusy_k As Decimal
			Get
				' Fourth of the kusy family.
				Return GetRowDecimal("kusy_k")
			End Get
		End Property

		Public Overridable ReadOnly Property ucet As String
			Get
				' ucet is separate from ucet_k1 to ucet_k4 and from matucet. Each is read by its
				' own getter.
				Return GetRowString("ucet")
			End Get
		End Property

		''' <summary>
		''' Dodávate;
		''' </summary>
		Public Overridable ReadOnly Property z_r1 As String
			Get
				' String column read as stored.
				Return GetRowString("z_r1")
			End Get
		End Property

		''' <summary>
		''' Nemenovat CM2
		''' </summary>
		Public Overridable ReadOnly Property iscm2 As Boolean
			Get
				' Boolean flag read by the base helper.
				Return GetRowBoolean("iscm2")
			End Get
		End Property

		''' <summary>
		''' Kataložné ?íslo
		''' </summary>
		Public Overridable ReadOnly Property katcis As String
			Get
				' Kept as text, so leading zeros and separators in the stored value are preserved.
				Return GetRowString("katcis")
			End Get
		End Property

		Public Overridable ReadOnly Property clo As Decimal
			Get
				' Decimal column with no scaling.
				Return GetRowDecimal("clo")
			End Get
		End Property

		''' <summary>
		''' Percento pridavna vyrovnavacku
		''' </summary>
		Public Overridable ReadOnly Property dprir As Decimal
			Get
				' Decimal read, returned as stored with no percentage conversion applied here.
				Return GetRowDecimal("dprir")
			End Get
		End Property

		''' <summary>
		''' STPLU CODE
		''' </summary>
		Public Overridable ReadOnly Property plu As Decimal
			Get
				' Read through the long helper, then widened. Any Long, up to 9223372036854775807,
				' fits a Decimal exactly. plu2 and stplu2x use the narrower integer helper
				' instead.
				Return New Decimal(GetRowLong("plu"))
			End Get
		End Property

		Public Overridable ReadOnly Property stplu2x As Decimal
			Get
				' Integer read widened to Decimal. It is a separate column from stplu2 below.
				Return New Decimal(GetRowInteger("stplu2x"))
			End Get
		End Property

		Public Overridable ReadOnly Property plu2 As Decimal
			Get
				' Integer helper, unlike plu, so this column is read at Integer width before
				' widening.
				Return New Decimal(GetRowInteger("plu2"))
			End Get
		End Property

		''' <summary>
		''' C-0X Status zaznamu
		''' </summary>
		Public Overridable ReadOnly Property status As String
			Get
				' Returned as text with no check against any fixed set of codes.
				Return GetRowString("status")
			End Get
		End Property

		Public Overridable ReadOnly Property dpt As String
			Get
				' String column read as stored.
				Return GetRowString("dpt")
			End Get
		End Property

		''' <summary>
		''' Na ktory prip.stplu
		''' </summary>
		Public Overridable ReadOnly Property p_cols As String
			Get
				' String column read as stored.
				Return GetRowString("p_cols")
			End Get
		End Property

		''' <summary>
		''' Na ktorom sklade
		''' </summary>
		Public Overridable ReadOnly Property sklad_col As String
			Get
				' sklad_col and sklad_o are separate columns, and neither falls back on the other.
				Return GetRowString("sklad_col")
			End Get
		End Property

		''' <summary>
		''' Sklad obvykly
		''' </summary>
		Public Overridable ReadOnly Property sklad_o As String
			Get
				' Read independently of sklad_col.
				Return GetRowString("sklad_o")
			End Get
		End Property

		''' <summary>
		''' Klúc 1
		''' </summary>
		Public Overridable ReadOnly Property kluc1 As String
			Get
				' kluc1 and kluc2 are independent string columns.
				Return GetRowString("kluc1")
			End Get
		End Property

		''' <summary>
		''' Klúc 2 (pridané do PDA)
		''' </summary>
		Public Overridable ReadOnly Property kluc2 As String
			Get
				' Second key column, read as text.
				Return GetRowString("kluc2")
			End Get
		End Property

		Public Overridable ReadOnly Property dlzka_m As Boolean
			Get
				' Boolean flag read by the base helper.
				Return GetRowBoolean("dlzka_m")
			End Get
		End Property

		''' <summary>
		''' Pomocná mj 'balenie'
		''' </summary>
		Public Overridable ReadOnly Property mj2 As String
			Get
				' Separate from mj, mj01 and mj2x. Each has its own column.
				Return GetRowString("mj2")
			End Get
		End Property

		''' <summary>
		''' Ident ?islo kuchyne
		''' </summary>
		Public Overridable ReadOnly Property ident_k As String
			Get
				' Kept as String, so a numeric-looking value is not parsed here.
				Return GetRowString("ident_k")
			End Get
		End Property

		Public Overridable ReadOnly Property kuchyna As Decimal
			Get
				' Integer column widened to Decimal.
				Return New Decimal(GetRowInteger("kuchyna"))
			End Get
		End Property

		''' <summary>
		''' Z kartoteky vl.planu
		''' </summary>
		Public Overridable ReadOnly Property z_vplan As String
			Get
				' String column returned unchanged.
				Return GetRowString("z_vplan")
			End Get
		End Property

		''' <summary>
		''' Odpisova skupina
		''' </summary>
		Public Overridable ReadOnly Property cmat_pr As String
			Get
				' String column returned unchanged.
				Return GetRowString("cmat_pr")
			End Get
		End Property

		''' <summary>
		''' Zlomkovy kus 1
		''' </summary>
		Public Overridable ReadOnly Property zlom1 As Decimal
			Get
				' zlom1 and zlom2 are two independent Decimal columns.
				Return GetRowDecimal("zlom1")
			End Get
		End Property

		Public Overridable ReadOnly Property zlom2 As Decimal
			Get
				' Second of the zlom pair.
				Return GetRowDecimal("zlom2")
			End Get
		End Property

		Public Overridable ReadOnly Property obal_cel As Boolean
			Get
				' Boolean flag read by the base helper.
				Return GetRowBoolean("obal_cel")
			End Get
		End Property

		Public Overridable ReadOnly Property zlav_nie As Boolean
			Get
				' Boolean flag read by the base helper.
				Return GetRowBoolean("zlav_nie")
			End Get
		End Property

		Public Overridable ReadOnly Property mj2x As String
			Get
				' Text column distinct from mj2.
				Return GetRowString("mj2x")
			End Get
		End Property

		Public Overridable ReadOnly Property ceny_mj2x As Decimal
			Get
				' Fetched with the integer helper and widened, so only whole values come back even
				' though the property type is Decimal.
				Return New Decimal(GetRowInteger("ceny_mj2x"))
			End Get
		End Property

		Public Overridable ReadOnly Property vzorec_x As String
			Get
				' vzorec_x and vzorec_y are returned as raw text. Nothing here evaluates or parses
				' them.
				Return GetRowString("vzorec_x")
			End Get
		End Property

		''' <summary>
		''' C-0X Vzorec Y
		''' </summary>
		Public Overridable ReadOnly Property vzorec_y As String
			Get
				' Text returned exactly as the helper yields it.
				Return GetRowString("vzorec_y")
			End Get
		End Property

		Public Overridable ReadOnly Property el_obchod As Decimal
			Get
				' Integer column widened to Decimal.
				Return New Decimal(GetRowInteger("el_obchod"))
			End Get
		End Property

		''' <summary>
		''' C-0X Priznak zmeny cien pre web
		''' </summary>
		Public Overridable ReadOnly Property zmen_web As Decimal
			Get
				' Read with the integer helper, so the Decimal result carries no fractional part.
				Return New Decimal(GetRowInteger("zmen_web"))
			End Get
		End Property

		''' <summary>
		''' C-0X Pozicia texu
		''' </summary>
		Public Overridable ReadOnly Property txt_pozx1 As Decimal
			Get
				' Integer column widened to Decimal.
				Return New Decimal(GetRowInteger("txt_pozx1"))
			End Get
		End Property

		''' <summary>
		''' C-1 Pomocne pouzite texty
		''' </summary>
		Public Overridable ReadOnly Property pomocne_p As String
			Get
				' String column returned unchanged.
				Return GetRowString("pomocne_p")
			End Get
		End Property

		''' <summary>
		''' N-19,11 Percento liehoviny
		''' </summary>
		Public Overridable ReadOnly Property per_lieh As Decimal
			Get
				' Decimal read with no scaling, so a stored 40.5 comes back as 40.5.
				Return GetRowDecimal("per_lieh")
			End Get
		End Property

		''' <summary>
		''' C-2 STPLU systemove mlieko..pouzite keys
		''' </summary>
		Public Overridable ReadOnly Property sku_pxx As String
			Get
				' String column returned unchanged.
				Return GetRowString("sku_pxx")
			End Get
		End Property

		''' <summary>
		''' N-1 SKU Autom
		''' </summary>
		Public Overridable ReadOnly Property autmn As Decimal
			Get
				' Integer column widened to Decimal.
				Return New Decimal(GetRowInteger("autmn"))
			End Get
		End Property

		''' <summary>
		''' C-01 Dopln udaj 1 ktoremu je menuA priradene
		''' </summary>
		Public Overridable ReadOnly Property dopln_no1 As String
			Get
				' The column name dopln_no1 is also read by Karty_Dop1 through its own getter.
				Return GetRowString("dopln_no1")
			End Get
		End Property

		''' <summary>
		''' N-3,0 Cena po uvoznom rezi, bez moznosti
		''' </summary>
		Public Overridable ReadOnly Property cena_uvnr As Decimal
			Get
				' Decimal column, read independently of cena_uvnv.
				Return GetRowDecimal("cena_uvnr")
			End Get
		End Property

		''' <summary>
		''' N-3,0 Cena uvozneho rezu
		''' </summary>
		Public Overridable ReadOnly Property cena_uvnv As Decimal
			Get
				' Partner of cena_uvnr, with no arithmetic between them here.
				Return GetRowDecimal("cena_uvnv")
			End Get
		End Property

		''' <summary>
		''' N-1 Cena uvozneho rezu v %
		''' </summary>
		Public Overridable ReadOnly Property cm_rezi As Decimal
			Get
				' cm_rezi and cm_rezi_zm are separate Decimal columns.
				Return GetRowDecimal("cm_rezi")
			End Get
		End Property

		''' <summary>
		''' N-1 Percento uvozneho rezu vyplnene
		''' </summary>
		Public Overridable ReadOnly Property cm_rezi_zm As Decimal
			Get
				' Read independently of cm_rezi.
				Return GetRowDecimal("cm_rezi_zm")
			End Get
		End Property

		''' <summary>
		''' PLC=Malo/Velko
		''' </summary>
		Public Overridable ReadOnly Property typ_cien As String
			Get
				' typ_cien and btyp_cien are two string columns, and neither is derived from the
				' other.
				Return GetRowString("typ_cien")
			End Get
		End Property

		Public Overridable ReadOnly Property btyp_cien As String
			Get
				' String column returned unchanged.
				Return GetRowString("btyp_cien")
			End Get
		End Property

		''' <summary>
		''' Nazov hlavneho skladu cislo, medzery, nazov
		''' </summary>
		Public Overridable ReadOnly Property za_skladne As String
			Get
				' Returned as one string, with no splitting into number and name parts.
				Return GetRowString("za_skladne")
			End Get
		End Property

		''' <summary>
		''' Nazov hlavneho skladu cislo (ak je prazdna potom je na neskladnej)
		''' </summary>
		Public Overridable ReadOnly Property za_skladn2 As String
			Get
				' Any trimming is left to GetRowString. This getter adds none before the caller
				' tests for emptiness.
				Return GetRowString("za_skladn2")
			End Get
		End Property

		''' <summary>
		''' Pridané PDA pocet jednotiek v hmotnosti na MJ
		''' </summary>
		Public Overridable ReadOnly Property objem_mj As Decimal
			Get
				' Decimal column with no conversion.
				Return GetRowDecimal("objem_mj")
			End Get
		End Property

		''' <summary>
		''' Pridané PDA - pomer pri nasobeni/deleni mj / objem_mj
		''' </summary>
		Public Overridable ReadOnly Property koef_mj As String
			Get
				' Typed String, not Decimal, so a caller wanting the ratio as a number must parse
				' it.
				Return GetRowString("koef_mj")
			End Get
		End Property

		''' <summary>
		''' Pridané PDA
		''' </summary>
		Public Overridable ReadOnly Property koef_poc As Decimal
			Get
				' Decimal column read as stored.
				Return GetRowDecimal("koef_poc")
			End Get
		End Property

		''' <summary>
		''' Ú (üctovanie) 1
		''' </summary>
		Public Overridable ReadOnly Property ucet_k1 As String
			Get
				' ucet_k1 to ucet_k4 are four separate string columns.
				Return GetRowString("ucet_k1")
			End Get
		End Property

		''' <summary>
		''' Ú (üctovanie) 2
		''' </summary>
		Public Overridable ReadOnly Property ucet_k2 As String
			Get
				' Second of the ucet_k columns.
				Return GetRowString("ucet_k2")
			End Get
		End Property

		''' <summary>
		''' Ú (üctovanie) 3
		''' </summary>
		Public Overridable ReadOnly Property ucet_k3 As String
			Get
				' Third of the ucet_k columns.
				Return GetRowString("ucet_k3")
			End Get
		End Property

		''' <summary>
		''' Ú (üctovanie) 4
		''' </summary>
		Public Overridable ReadOnly Property ucet_k4 As String
			Get
				' Fourth of the ucet_k columns.
				Return GetRowString("ucet_k4")
			End Get
		End Property

		''' <summary>
		''' HS (hlavné stredisko) 1
		''' </summary>
		Public Overridable ReadOnly Property hs_k1 As String
			Get
				' The only hs_k column in this class. It is separate from hs.
				Return GetRowString("hs_k1")
			End Get
		End Property

		Public Overridable ReadOnly Property stvrta As Decimal
			Get
				' Integer read widened to Decimal. Group 4's quartet, prir4 and dat_zmc4 follow.
				Return New Decimal(GetRowInteger("stvrta"))
			End Get
		End Property

		Public Overridable ReadOnly Property cena_p4 As Decimal
			Get
				' Group 4 uses the same four-column pattern as groups 1 to 3.
				Return GetRowDecimal("cena_p4")
			End Get
		End Property

		Public Overridable ReadOnly Property cena_p4d As Decimal
			Get
				' The d partner of cena_p4.
				Return GetRowDecimal("cena_p4d")
			End Get
		End Property

		Public Overridable ReadOnly Property cens_p4 As Decimal
			Get
				' The cens column of group 4.
				Return GetRowDecimal("cens_p4")
			End Get
		End Property

		Public Overridable ReadOnly Property cens_p4d As Decimal
			Get
				' Closes the group 4 quartet.
				Return GetRowDecimal("cens_p4d")
			End Get
		End Property

		Public Overridable ReadOnly Property prir4 As Decimal
			Get
				' Unlike prir1 to prir3, this one sits directly after its own quartet.
				Return GetRowDecimal("prir4")
			End Get
		End Property

		Public Overridable ReadOnly Property dat_zmc4 As Date
			Get
				' Date paired by number with group 4.
				Return GetRowDate("dat_zmc4")
			End Get
		End Property

		Public Overridable ReadOnly Property piata As Decimal
			Get
				' Integer read widened to Decimal, placed before group 5.
				Return New Decimal(GetRowInteger("piata"))
			End Get
		End Property

		Public Overridable ReadOnly Property cena_p5 As Decimal
			Get
				' Group 5 starts here.
				Return GetRowDecimal("cena_p5")
			End Get
		End Property

		Public Overridable ReadOnly Property cena_p5d As Decimal
			Get
				' The d partner of cena_p5.
				Return GetRowDecimal("cena_p5d")
			End Get
		End Property

		Public Overridable ReadOnly Property cens_p5 As Decimal
			Get
				' The cens column of group 5.
				Return GetRowDecimal("cens_p5")
			End Get
		End Property

		Public Overridable ReadOnly Property cens_p5d As Decimal
			Get
				' Closes the group 5 quartet.
				Return GetRowDecimal("cens_p5d")
			End Get
		End Property

		Public Overridable ReadOnly Property prir5 As Decimal
			Get
				' prir column for group 5.
				Return GetRowDecimal("prir5")
			End Get
		End Property

		Public Overridable ReadOnly Property dat_zmc5 As Date
			Get
				' Date paired by number with group 5.
				Return GetRowDate("dat_zmc5")
			End Get
		End Property

		Public Overridable ReadOnly Property siesta As Decimal
			Get
				' Integer read widened to Decimal, placed before group 6.
				Return New Decimal(GetRowInteger("siesta"))
			End Get
		End Property

		Public Overridable ReadOnly Property cena_p6 As Decimal
			Get
				' Group 6 starts here.
				Return GetRowDecimal("cena_p6")
			End Get
		End Property

		Public Overridable ReadOnly Property cena_p6d As Decimal
			Get
				' The d partner of cena_p6.
				Return GetRowDecimal("cena_p6d")
			End Get
		End Property

		Public Overridable ReadOnly Property cens_p6 As Decimal
			Get
				' The cens column of group 6.
				Return GetRowDecimal("cens_p6")
			End Get
		End Property

		Public Overridable ReadOnly Property cens_p6d As Decimal
			Get
				' Closes the group 6 quartet.
				Return GetRowDecimal("cens_p6d")
			End Get
		End Property

		Public Overridable ReadOnly Property prir6 As Decimal
			Get
				' prir column for group 6.
				Return GetRowDecimal("prir6")
			End Get
		End Property

		Public Overridable ReadOnly Property q_cmat As String
			Get
				' q_cmat sits between prir6 and dat_zmc6 but reads its own string column, so its
				' position does not affect the group.
				Return GetRowString("q_cmat")
			End Get
		End Property

		Public Overridable ReadOnly Property dat_zmc6 As Date
			Get
				' The last of the dat_zmc dates, from 0 to 6.
				Return GetRowDate("dat_zmc6")
			End Get
		End Property

		''' <summary>
		''' C-0X Stav
		''' </summary>
		Public Overridable ReadOnly Property line_stav As Decimal
			Get
				' Read with the integer helper, so the result is a whole number typed as Decimal.
				Return New Decimal(GetRowInteger("line_stav"))
			End Get
		End Property

		''' <summary>
		''' C-0X kto,kedy resp.co urobil kedy...
		''' </summary>
		Public Overridable ReadOnly Property line_info As String
			Get
				' Free text returned unchanged.
				Return GetRowString("line_info")
			End Get
		End Property

		Public Overridable ReadOnly Property stplu2 As Decimal
			Get
				' Integer read widened to Decimal. It is a separate column from stplu2x.
				Return New Decimal(GetRowInteger("stplu2"))
			End Get
		End Property

		''' <summary>
		''' Poz Mnozstvo Stock
		''' </summary>
		Public Overridable ReadOnly Property poz_mnozs As Decimal
			Get
				' Decimal column read as stored.
				Return GetRowDecimal("poz_mnozs")
			End Get
		End Property

		''' <summary>
		''' Nieje na sklade
		''' </summary>
		Public Overridable ReadOnly Property e_podskl As Boolean
			Get
				' Boolean flag read by the base helper.
				Return GetRowBoolean("e_podskl")
			End Get
		End Property

		''' <summary>
		''' Obrazok, ktory sa mi priradil
		''' </summary>
		Public Overridable ReadOnly Property obrazok_ex As String
			Get
				' Returned as stored text. Nothing here checks what it refers to.
				Return GetRowString("obrazok_ex")
			End Get
		End Property

		''' <summary>
		''' Kat.c.materialu
		''' </summary>
		Public Overridable ReadOnly Property cmat As String
			Get
				' cmat is distinct from z_cmat, q_cmat, cmat_pr and cmato. Each has its own
				' getter.
				Return GetRowString("cmat")
			End Get
		End Property

		Public Overridable ReadOnly Property zn_odd As String
			Get
				' String column returned unchanged.
				Return GetRowString("zn_odd")
			End Get
		End Property
	End Class

	''' <summary>
	''' Karty_Dop1 applies the same getter pattern to another column set. It repeats the names
	''' z_cmat and dopln_no1 from Karty, but the two classes are unrelated types, so any matching of
	''' rows between them happens in caller code.
	''' </summary>
	Public Class Karty_Dop1
		Inherits VfpDbf

		''' <summary>
		''' Kat.c.materialu
		''' </summary>
		Public Overridable ReadOnly Property z_cmat As String
			Get
				' Same column name as Karty.z_cmat, read through this class's own inherited
				' helper.
				Return GetRowString("z_cmat")
			End Get
		End Property

		Public Overridable ReadOnly Property pm_rez1 As Decimal
			Get
				' pm_rez1 to pm_rez3 are three independent Decimal columns.
				Return GetRowDecimal("pm_rez1")
			End Get
		End Property

		Public Overridable ReadOnly Property pm_rez2 As Decimal
			Get
				' Second of the pm_rez columns.
				Return GetRowDecimal("pm_rez2")
			End Get
		End Property

		Public Overridable ReadOnly Property pm_rez3 As Decimal
			Get
				' Third of the pm_rez columns.
				Return GetRowDecimal("pm_rez3")
			End Get
		End Property

		''' <summary>
		''' Percento rezie vyplnene
		''' </summary>
		Public Overridable ReadOnly Property cv_rezi As Decimal
			Get
				' Decimal read with no percentage conversion applied.
				Return GetRowDecimal("cv_rezi")
			End Get
		End Property

		''' <summary>
		''' Cena po organizacnom rezi, bez moznosti
		''' </summary>
		Public Overridable ReadOnly Property cv_rezi_zv As Decimal
			Get
				' Read independently of cv_rezi.
				Return GetRowDecimal("cv_rezi_zv")
			End Get
		End Property

		Public Overridable ReadOnly Property pv_rez1 As Decimal
			Get
				' pv_rez1 to pv_rez3 follow the same three-column pattern as pm_rez.
				Return GetRowDecimal("pv_rez1")
			End Get
		End Property

		Public Overridable ReadOnly Property pv_rez2 As Decimal
			Get
				' Second of the pv_rez columns.
				Return GetRowDecimal("pv_rez2")
			End Get
		End Property

		Public Overridable ReadOnly Property pv_rez3 As Decimal
			Get
				' Third of the pv_rez columns.
				Return GetRowDecimal("pv_rez3")
			End Get
		End Property

		Public Overridable ReadOnly Property pmv_rez1 As Decimal
			Get
				' pmv_rez1 to pmv_rez3 form a third trio of this kind.
				Return GetRowDecimal("pmv_rez1")
			End Get
		End Property

		Public Overridable ReadOnly Property pmv_rez2 As Decimal
			Get
				' Second of the pmv_rez columns.
				Return GetRowDecimal("pmv_rez2")
			End Get
		End Property

		Public Overridable ReadOnly Property pmv_rez3 As Decimal
			Get
				' Third of the pmv_rez columns.
				Return GetRowDecimal("pmv_rez3")
			End Get
		End Property

		Public Overridable ReadOnly Property cen1_pred As Decimal
			Get
				' cen1_pred to cen6_pred are six separate Decimal columns numbered 1 to 6.
				Return GetRowDecimal("cen1_pred")
			End Get
		End Property

		Public Overridable ReadOnly Property cen2_pred As Decimal
			Get
				' Second of the cen_pred columns.
				Return GetRowDecimal("cen2_pred")
			End Get
		End Property

		Public Overridable ReadOnly Property cen3_pred As Decimal
			Get
				' Third of the cen_pred columns.
				Return GetRowDecimal("cen3_pred")
			End Get
		End Property

		Public Overridable ReadOnly Property cen4_pred As Decimal
			Get
				' Fourth of the cen_pred columns.
				Return GetRowDecimal("cen4_pred")
			End Get
		End Property

		Public Overridable ReadOnly Property cen5_pred As Decimal
			Get
				' Fifth of the cen_pred columns.
				Return GetRowDecimal("cen5_pred")
			End Get
		End Property

		Public Overridable ReadOnly Property cen6_pred As Decimal
			Get
				' Last of the six cen_pred columns.
				Return GetRowDecimal("cen6_pred")
			End Get
		End Property

		''' <summary>
		''' Nazov weil bez zlavy - Viac cien
		''' </summary>
		Public Overridable ReadOnly Property nbz_viacms As String
			Get
				' String column returned unchanged.
				Return GetRowString("nbz_viacms")
			End Get
		End Property

		''' <summary>
		''' Nazov weil bez zlavy - Kratka popisk
		''' </summary>
		Public Overridable ReadOnly Property nbz_krpop As String
			Get
				' String column returned unchanged.
				Return GetRowString("nbz_krpop")
			End Get
		End Property

		''' <summary>
		''' Nazov weil bez zlavy - Pre filtre
		''' </summary>
		Public Overridable ReadOnly Property nbz_filter As String
			Get
				' String column returned unchanged.
				Return GetRowString("nbz_filter")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_01 As String
			Get
				' nbz_01 to nbz_10 are ten independent string columns, with no indexer over them.
				Return GetRowString("nbz_01")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_02 As String
			Get
				' Second of the nbz columns.
				Return GetRowString("nbz_02")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_03 As String
			Get
				' Third of the nbz columns.
				Return GetRowString("nbz_03")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_04 As String
			Get
				' Fourth of the nbz columns.
				Return GetRowString("nbz_04")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_05 As String
			Get
				' Fifth of the nbz columns.
				Return GetRowString("nbz_05")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_06 As String
			Get
				' Sixth of the nbz columns.
				Return GetRowString("nbz_06")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_07 As String
			Get
				' Seventh of the nbz columns.
				Return GetRowString("nbz_07")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_08 As String
			Get
				' Eighth of the nbz columns.
				Return GetRowString("nbz_08")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_09 As String
			Get
				' Ninth of the nbz columns.
				Return GetRowString("nbz_09")
			End Get
		End Property

		Public Overridable ReadOnly Property nbz_10 As String
			Get
				' Tenth and last of the nbz columns.
				Return GetRowString("nbz_10")
			End Get
		End Property

		''' <summary>
		''' Jazyk nazov 1
		''' </summary>
		Public Overridable ReadOnly Property j_nazov1 As String
			Get
				' j_nazov1 to j_nazov4 are read separately, and none falls back on another when
				' empty.
				Return GetRowString("j_nazov1")
			End Get
		End Property

		''' <summary>
		''' Jazyk nazov 2
		''' </summary>
		Public Overridable ReadOnly Property j_nazov2 As String
			Get
				' Second of the j_nazov columns.
				Return GetRowString("j_nazov2")
			End Get
		End Property

		''' <summary>
		''' Jazyk nazov 3
		''' </summary>
		Public Overridable ReadOnly Property j_nazov3 As String
			Get
				' Third of the j_nazov columns.
				Return GetRowString("j_nazov3")
			End Get
		End Property

		''' <summary>
		''' Jazyk nazov 4
		''' </summary>
		Public Overridable ReadOnly Property j_nazov4 As String
			Get
				' Fourth of the j_nazov columns.
				Return GetRowString("j_nazov4")
			End Get
		End Property

		Public Overridable ReadOnly Property adr1 As String
			Get
				' adr1 to adr4 are four string columns, and no getter joins them.
				Return GetRowString("adr1")
			End Get
		End Property

		Public Overridable ReadOnly Property adr2 As String
			Get
				' Second of the adr columns.
				Return GetRowString("adr2")
			End Get
		End Property

		Public Overridable ReadOnly Property adr3 As String
			Get
				' Third of the adr columns.
				Return GetRowString("adr3")
			End Get
		End Property

		Public Overridable ReadOnly Property adr4 As String
			Get
				' Fourth of the adr columns.
				Return GetRowString("adr4")
			End Get
		End Property

		''' <summary>
		''' Prodejni mnozstevni sleva - kusovny
		''' </summary>
		Public Overridable ReadOnly Property pmkuvn As Decimal
			Get
				' Decimal column read as stored.
				Return GetRowDecimal("pmkuvn")
			End Get
		End Property

		''' <summary>
		''' Prodejni vahova sleva - kusovny
		''' </summary>
		Public Overridable ReadOnly Property pvkuvn As Decimal
			Get
				' Decimal column read as stored.
				Return GetRowDecimal("pvkuvn")
			End Get
		End Property

		''' <summary>
		''' Skladova zasoba - kusovnik
		''' </summary>
		Public Overridable ReadOnly Property szkuvn As Decimal
			Get
				' Decimal column read as stored.
				Return GetRowDecimal("szkuvn")
			End Get
		End Property

		''' <summary>
		''' Cena pouziva: 1-Sllady, 2-Specc,3-en,4-sk,5-kz,6-cz
		''' </summary>
		Public Overridable ReadOnly Property cena_pouzi As Decimal
			Get
				' Widened from Integer without a range check, so a stored 9 comes back as 9D even
				' though the summary lists codes 1 to 6.
				Return New Decimal(GetRowInteger("cena_pouzi"))
			End Get
		End Property

		''' <summary>
		''' Znacka na vyradzovanie z kartoteky material-slovensky nazov
		''' </summary>
		Public Overridable ReadOnly Property zn_vyrl As String
			Get
				' String column returned unchanged.
				Return GetRowString("zn_vyrl")
			End Get
		End Property

		''' <summary>
		''' Skat.cislo vyrobcu
		''' </summary>
		Public Overridable ReadOnly Property vyrobca_k As String
			Get
				' Kept as text, so leading zeros survive.
				Return GetRowString("vyrobca_k")
			End Get
		End Property

		''' <summary>
		''' Komo obal
		''' </summary>
		Public Overridable ReadOnly Property komo_obal As String
			Get
				' String column returned unchanged.
				Return GetRowString("komo_obal")
			End Get
		End Property

		''' <summary>
		''' Nazov vahu obalu
		''' </summary>
		Public Overridable ReadOnly Property vaha_obalu As Decimal
			Get
				' Decimal column read as stored.
				Return GetRowDecimal("vaha_obalu")
			End Get
		End Property

		''' <summary>
		''' Obal-Papier
		''' </summary>
		Public Overridable ReadOnly Property ob_papier As Decimal
			Get
				' The ob_ columns from ob_papier to ob_elektro are six separate Decimal values,
				' and nothing here totals them or compares them with vaha_obalu.
				Return GetRowDecimal("ob_papier")
			End Get
		End Property

		''' <summary>
		''' Obal-Plast
		''' </summary>
		Public Overridable ReadOnly Property ob_plast As Decimal
			Get
				' Second of the ob_ Decimal columns.
				Return GetRowDecimal("ob_plast")
			End Get
		End Property

		''' <summary>
		''' Obal-Drevo
		''' </summary>
		Public Overridable ReadOnly Property ob_drevo As Decimal
			Get
				' Third of the ob_ Decimal columns.
				Return GetRowDecimal("ob_drevo")
			End Get
		End Property

		''' <summary>
		''' Obal-Kovy
		''' </summary>
		Public Overridable ReadOnly Property ob_kov As Decimal
			Get
				' Fourth of the ob_ Decimal columns.
				Return GetRowDecimal("ob_kov")
			End Get
		End Property

		''' <summary>
		''' Sklo
		''' </summary>
		Public Overridable ReadOnly Property ob_sklo As Decimal
			Get
				' Fifth of the ob_ Decimal columns.
				Return GetRowDecimal("ob_sklo")
			End Get
		End Property

		''' <summary>
		''' Vyradene elektr.a elektron.zariadenia
		''' </summary>
		Public Overridable ReadOnly Property ob_elektro As Decimal
			Get
				' Last of the six ob_ Decimal columns.
				Return GetRowDecimal("ob_elektro")
			End Get
		End Property

		''' <summary>
		''' Riadok: kraj.zod.vyrob.-c.kraj,kod kraj,cenatxt
		''' </summary>
		Public Overridable ReadOnly Property ob_krajina As String
			Get
				' Returned as one string. The parts listed in the summary are not split out here.
				Return GetRowString("ob_krajina")
			End Get
		End Property

		''' <summary>
		''' Recyklovatelnost
		''' </summary>
		Public Overridable ReadOnly Property ob_recyp As String
			Get
				' String column returned unchanged.
				Return GetRowString("ob_recyp")
			End Get
		End Property

		''' <summary>
		''' Odhadovana cena s naklad.
		''' </summary>
		Public Overridable ReadOnly Property cenasklon As Decimal
			Get
				' Decimal column read as stored.
				Return GetRowDecimal("cenasklon")
			End Get
		End Property

		''' <summary>
		''' Pocet tyci baget
		''' </summary>
		Public Overridable ReadOnly Property poc_tyci As Decimal
			Get
				' Integer column widened to Decimal, so 3 becomes 3D.
				Return New Decimal(GetRowInteger("poc_tyci"))
			End Get
		End Property

		''' <summary>
		''' C-01 Dopln udaj 1 ktoremu je menuA priradene
		''' </summary>
		Public Overridable ReadOnly Property dopln_no1 As String
			Get
				' Same column name as Karty.dopln_no1, read here for a row of this class's own
				' table.
				Return GetRowString("dopln_no1")
			End Get
		End Property
	End Class
End Namespace
