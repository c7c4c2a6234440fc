' Wraps several DBF tables in typed classes, one class per table, so import code can read columns
' of the current row as properties instead of by string name. Each class inherits VfpDbf, and each
' property getter passes a fixed column name to one of the base class readers (GetRowString,
' GetRowInteger, GetRowLong, GetRowDecimal, GetRowDate or GetRowBoolean) and returns the result.
' The classes declare no fields and cache nothing, so every access reads again from whatever row
' the base class currently exposes. Opening the table and moving to a row are left entirely to
' VfpDbf and must happen before any property is read. Numeric columns surface as Decimal even when
' they are read through the integer or long readers, and the literal string passed to the reader,
' not the property name, decides which column is read.
Namespace EcoSun.Dbf.Import
	''' <summary>
	''' Row view over a table with mixed text, date, Boolean and numeric columns. Several column
	''' names here (evci, zaznam, idos, z_dosu, kod_zmen, cas_zmen, dat_zmen, ver_zmen) also appear
	''' in Odpisy. Every property is Overridable, so a subclass can redirect a single column without
	''' touching the others, because no getter calls another.
	''' </summary>
	Public Class Dimm
		Inherits VfpDbf

		Public Overridable ReadOnly Property oznac As String
			Get
				Return GetRowString("oznac")
			End Get
		End Property
		''' <summary>
		''' Reads through GetRowLong and converts the result to Decimal on return, so callers get
		''' the same numeric type as the integer-backed properties. Odpisy reads a column of the
		''' same name with GetRowInteger instead, so changing the reader in one class does not
		''' change the other.
		''' </summary>
		Public Overridable ReadOnly Property evci As decimal
			Get
				Return GetRowLong("evci")
			End Get
		End Property
		Public Overridable ReadOnly Property nazov As String
			Get
				Return GetRowString("nazov")
			End Get
		End Property
		Public Overridable ReadOnly Property typ_dim As String
			Get
				Return GetRowString("typ_dim")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet_im As String
			Get
				Return GetRowString("ucet_im")
			End Get
		End Property
		Public Overridable ReadOnly Property utyp_im As String
			Get
				Return GetRowString("utyp_im")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet_opr As String
			Get
				Return GetRowString("ucet_opr")
			End Get
		End Property
		Public Overridable ReadOnly Property utyp_opr As String
			Get
				Return GetRowString("utyp_opr")
			End Get
		End Property
		Public Overridable ReadOnly Property typo As String
			Get
				Return GetRowString("typo")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrcis As String
			Get
				Return GetRowString("vyrcis")
			End Get
		End Property
		''' <summary>
		''' The three date columns datnad, datzar and datvyr are read independently. No order
		''' between them is checked here, so any rule relating the three dates has to be enforced by
		''' the caller.
		''' </summary>
		Public Overridable ReadOnly Property datnad As Date
			Get
				Return GetRowDate("datnad")
			End Get
		End Property
		Public Overridable ReadOnly Property datzar As Date
			Get
				Return GetRowDate("datzar")
			End Get
		End Property
		Public Overridable ReadOnly Property datvyr As Date
			Get
				Return GetRowDate("datvyr")
			End Get
		End Property
		Public Overridable ReadOnly Property dodavatel As String
			Get
				Return GetRowString("dodavatel")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrobca As String
			Get
				Return GetRowString("vyrobca")
			End Get
		End Property
		Public Overridable ReadOnly Property zeme As String
			Get
				Return GetRowString("zeme")
			End Get
		End Property
		Public Overridable ReadOnly Property hs As String
			Get
				Return GetRowString("hs")
			End Get
		End Property
		Public Overridable ReadOnly Property sposzar As String
			Get
				Return GetRowString("sposzar")
			End Get
		End Property
		Public Overridable ReadOnly Property sposvyr As String
			Get
				Return GetRowString("sposvyr")
			End Get
		End Property
		''' <summary>
		''' Integer reader with a Decimal result, so a stored 2015 arrives as 2015D with no
		''' fractional part and compares with the other Decimal properties without a cast.
		''' </summary>
		Public Overridable ReadOnly Property rokvyr As decimal
			Get
				Return GetRowInteger("rokvyr")
			End Get
		End Property
		''' <summary>
		''' nad_hodn and nad_hodne, further down, are two distinct columns read with the same
		''' Decimal reader. Neither is derived from the other in this class.
		''' </summary>
		Public Overridable ReadOnly Property nad_hodn As decimal
			Get
				Return GetRowDecimal("nad_hodn")
			End Get
		End Property
		Public Overridable ReadOnly Property poznamka As String
			Get
				Return GetRowString("poznamka")
			End Get
		End Property
		Public Overridable ReadOnly Property znak_u As String
			Get
				Return GetRowString("znak_u")
			End Get
		End Property
		Public Overridable ReadOnly Property zodpov As String
			Get
				Return GetRowString("zodpov")
			End Get
		End Property
		Public Overridable ReadOnly Property poznam As String
			Get
				Return GetRowString("poznam")
			End Get
		End Property
		''' <summary>
		''' The Boolean comes straight from GetRowBoolean. How a blank logical field maps to True or
		''' False is decided in the base class, not here.
		''' </summary>
		Public Overridable ReadOnly Property test As Boolean
			Get
				Return GetRowBoolean("test")
			End Get
		End Property
		Public Overridable ReadOnly Property dat_zmen As Date
			Get
				Return GetRowDate("dat_zmen")
			End Get
		End Property
		''' <summary>
		''' Read as text rather than as a date, so it stays separate from dat_zmen. Combining the
		''' two into one timestamp is left to the caller, and the same pair is read the same way in
		''' the other classes.
		''' </summary>
		Public Overridable ReadOnly Property cas_zmen As String
			Get
				Return GetRowString("cas_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property kod_zmen As String
			Get
				Return GetRowString("kod_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property ver_zmen As String
			Get
				Return GetRowString("ver_zmen")
			End Get
		End Property
		''' <summary>
		''' Single-letter column names are passed through as they stand. The match between property
		''' and column exists only because the literal in the getter is spelled the same.
		''' </summary>
		Public Overridable ReadOnly Property v As String
			Get
				Return GetRowString("v")
			End Get
		End Property
		Public Overridable ReadOnly Property u As String
			Get
				Return GetRowString("u")
			End Get
		End Property
		''' <summary>
		''' kusy and dokopy both use the integer reader and are widened to Decimal. A stored 4 comes
		''' back as 4D.
		''' </summary>
		Public Overridable ReadOnly Property kusy As decimal
			Get
				Return GetRowInteger("kusy")
			End Get
		End Property
		Public Overridable ReadOnly Property dokopy As decimal
			Get
				Return GetRowInteger("dokopy")
			End Get
		End Property
		Public Overridable ReadOnly Property zaznam As String
			Get
				Return GetRowString("zaznam")
			End Get
		End Property
		''' <summary>
		''' Same column name and reader as idos in Odpisy, so the two classes agree on the type
		''' callers receive.
		''' </summary>
		Public Overridable ReadOnly Property idos As Boolean
			Get
				Return GetRowBoolean("idos")
			End Get
		End Property
		Public Overridable ReadOnly Property z_dosu As String
			Get
				Return GetRowString("z_dosu")
			End Get
		End Property
		Public Overridable ReadOnly Property nad_hodne As decimal
			Get
				Return GetRowDecimal("nad_hodne")
			End Get
		End Property
	End Class
	''' <summary>
	''' Row view whose main content is fifteen Decimal columns, rs01 to rs15, alongside a few
	''' integer, date and text columns. Like the other classes, it only forwards each property to a
	''' base reader.
	''' </summary>
	Public Class Odpskupa
		Inherits VfpDbf

		''' <summary>
		''' Druhim reads a column of the same name with the same integer reader, so values from
		''' either table come back as Decimal and compare directly.
		''' </summary>
		Public Overridable ReadOnly Property odpskup As decimal
			Get
				Return GetRowInteger("odpskup")
			End Get
		End Property
		Public Overridable ReadOnly Property doba_odp As decimal
			Get
				Return GetRowInteger("doba_odp")
			End Get
		End Property
		Public Overridable ReadOnly Property otyp As String
			Get
				Return GetRowString("otyp")
			End Get
		End Property
		Public Overridable ReadOnly Property kod_zmen As String
			Get
				Return GetRowString("kod_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property dat_zmen As Date
			Get
				Return GetRowDate("dat_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property cas_zmen As String
			Get
				Return GetRowString("cas_zmen")
			End Get
		End Property
		''' <summary>
		''' kon_cena is read with the Decimal reader and is returned unrounded, exactly as the base
		''' class yields it.
		''' </summary>
		Public Overridable ReadOnly Property kon_cena As decimal
			Get
				Return GetRowDecimal("kon_cena")
			End Get
		End Property
		Public Overridable ReadOnly Property plat_od As Date
			Get
				Return GetRowDate("plat_od")
			End Get
		End Property
		''' <summary>
		''' rs01 to rs15 are fifteen separate properties, not an indexed collection. Code that needs
		''' the nth value must pick the property by name, and another column in the series would
		''' need another property in this same pattern.
		''' </summary>
		Public Overridable ReadOnly Property rs01 As decimal
			Get
				Return GetRowDecimal("rs01")
			End Get
		End Property
		Public Overridable ReadOnly Property rs02 As decimal
			Get
				Return GetRowDecimal("rs02")
			End Get
		End Property
		Public Overridable ReadOnly Property rs03 As decimal
			Get
				Return GetRowDecimal("rs03")
			End Get
		End Property
		Public Overridable ReadOnly Property rs04 As decimal
			Get
				Return GetRowDecimal("rs04")
			End Get
		End Property
		Public Overridable ReadOnly Property rs05 As decimal
			Get
				Return GetRowDecimal("rs05")
			End Get
		End Property
		Public Overridable ReadOnly Property rs06 As decimal
			Get
				Return GetRowDecimal("rs06")
			End Get
		End Property
		Public Overridable ReadOnly Property rs07 As decimal
			Get
				Return GetRowDecimal("rs07")
			End Get
		End Property
		Public Overridable ReadOnly Property rs08 As decimal
			Get
				Return GetRowDecimal("rs08")
			End Get
		End Property
		Public Overridable ReadOnly Property rs09 As decimal
			Get
				Return GetRowDecimal("rs09")
			End Get
		End Property
		Public Overridable ReadOnly Property rs10 As decimal
			Get
				Return GetRowDecimal("rs10")
			End Get
		End Property
		Public Overridable ReadOnly Property rs11 As decimal
			Get
				Return GetRowDecimal("rs11")
			End Get
		End Property
		Public Overridable ReadOnly Property rs12 As decimal
			Get
				Return GetRowDecimal("rs12")
			End Get
		End Property
		Public Overridable ReadOnly Property rs13 As decimal
			Get
				Return GetRowDecimal("rs13")
			End Get
		End Property
		Public Overridable ReadOnly Property rs14 As decimal
			Get
				Return GetRowDecimal("rs14")
			End Get
		End Property
		Public Overridable ReadOnly Property rs15 As decimal
			Get
				Return GetRowDecimal("rs15")
			End Get
		End Property
		''' <summary>
		''' Uses the integer reader, unlike the rs columns, which use GetRowDecimal. A stored 3
		''' arrives as 3D, and a fractional part, if the base reader drops one, is not recovered
		''' here.
		''' </summary>
		Public Overridable ReadOnly Property zrychrovno As decimal
			Get
				Return GetRowInteger("zrychrovno")
			End Get
		End Property
	End Class
	''' <summary>
	''' Row view mixing text identifiers, Decimal amounts, dates, integer columns and seven Boolean
	''' flags (oprau, zapst, predk, oprda, deviz, homeb, autpk). Each property reads exactly one
	''' column.
	''' </summary>
	Public Class BanPar
		Inherits VfpDbf

		''' <summary>
		''' Integer reader widened to Decimal, like the other numeric identifier columns in this
		''' class.
		''' </summary>
		Public Overridable ReadOnly Property banka As decimal
			Get
				Return GetRowInteger("banka")
			End Get
		End Property
		Public Overridable ReadOnly Property nazov As String
			Get
				Return GetRowString("nazov")
			End Get
		End Property
		Public Overridable ReadOnly Property cbu As String
			Get
				Return GetRowString("cbu")
			End Get
		End Property
		Public Overridable ReadOnly Property kbu As String
			Get
				Return GetRowString("kbu")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet As String
			Get
				Return GetRowString("ucet")
			End Get
		End Property
		Public Overridable ReadOnly Property typ As String
			Get
				Return GetRowString("typ")
			End Get
		End Property
		Public Overridable ReadOnly Property hs As String
			Get
				Return GetRowString("hs")
			End Get
		End Property
		Public Overridable ReadOnly Property druh As String
			Get
				Return GetRowString("druh")
			End Get
		End Property
		''' <summary>
		''' pstav, pstav_sk and pstav_eurs are three independent Decimal columns. Nothing here
		''' converts between them, so a caller needing one value from another must compute it.
		''' </summary>
		Public Overridable ReadOnly Property pstav As decimal
			Get
				Return GetRowDecimal("pstav")
			End Get
		End Property
		Public Overridable ReadOnly Property pstav_sk As decimal
			Get
				Return GetRowDecimal("pstav_sk")
			End Get
		End Property
		Public Overridable ReadOnly Property datpstav As Date
			Get
				Return GetRowDate("datpstav")
			End Get
		End Property
		Public Overridable ReadOnly Property oprau As Boolean
			Get
				Return GetRowBoolean("oprau")
			End Get
		End Property
		Public Overridable ReadOnly Property zapst As Boolean
			Get
				Return GetRowBoolean("zapst")
			End Get
		End Property
		''' <summary>
		''' Read as Boolean here, while Dennik reads a column of the same name as a string. Each
		''' class fixes its own reader, so the type differs between the two tables.
		''' </summary>
		Public Overridable ReadOnly Property predk As Boolean
			Get
				Return GetRowBoolean("predk")
			End Get
		End Property
		Public Overridable ReadOnly Property oprda As Boolean
			Get
				Return GetRowBoolean("oprda")
			End Get
		End Property
		Public Overridable ReadOnly Property deviz As Boolean
			Get
				Return GetRowBoolean("deviz")
			End Get
		End Property
		Public Overridable ReadOnly Property mena As String
			Get
				Return GetRowString("mena")
			End Get
		End Property
		Public Overridable ReadOnly Property homeb As Boolean
			Get
				Return GetRowBoolean("homeb")
			End Get
		End Property
		Public Overridable ReadOnly Property homeb_ad As String
			Get
				Return GetRowString("homeb_ad")
			End Get
		End Property
		''' <summary>
		''' dev_editsk, zobraz_pk and u_lencezpk all go through the integer reader, so code
		''' expecting a small integer code receives it as a whole Decimal.
		''' </summary>
		Public Overridable ReadOnly Property dev_editsk As decimal
			Get
				Return GetRowInteger("dev_editsk")
			End Get
		End Property
		Public Overridable ReadOnly Property zobraz_pk As decimal
			Get
				Return GetRowInteger("zobraz_pk")
			End Get
		End Property
		Public Overridable ReadOnly Property u_lencezpk As decimal
			Get
				Return GetRowInteger("u_lencezpk")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet_kz As String
			Get
				Return GetRowString("ucet_kz")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet_ks As String
			Get
				Return GetRowString("ucet_ks")
			End Get
		End Property
		Public Overridable ReadOnly Property typ_ucetkz As String
			Get
				Return GetRowString("typ_ucetkz")
			End Get
		End Property
		Public Overridable ReadOnly Property typ_ucetks As String
			Get
				Return GetRowString("typ_ucetks")
			End Get
		End Property
		Public Overridable ReadOnly Property kod_zmen As String
			Get
				Return GetRowString("kod_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property dat_zmen As Date
			Get
				Return GetRowDate("dat_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property cas_zmen As String
			Get
				Return GetRowString("cas_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property zavkr_skk As decimal
			Get
				Return GetRowDecimal("zavkr_skk")
			End Get
		End Property
		Public Overridable ReadOnly Property zavkr_dat As Date
			Get
				Return GetRowDate("zavkr_dat")
			End Get
		End Property
		''' <summary>
		''' Integer reader, like cisdok in Dennik, so numbers from the two tables arrive in the same
		''' Decimal form.
		''' </summary>
		Public Overridable ReadOnly Property cisdok_nov As decimal
			Get
				Return GetRowInteger("cisdok_nov")
			End Get
		End Property
		Public Overridable ReadOnly Property autpk As Boolean
			Get
				Return GetRowBoolean("autpk")
			End Get
		End Property
		Public Overridable ReadOnly Property typvypisov As decimal
			Get
				Return GetRowInteger("typvypisov")
			End Get
		End Property
		Public Overridable ReadOnly Property pstav_eurs As decimal
			Get
				Return GetRowDecimal("pstav_eurs")
			End Get
		End Property
		''' <summary>
		''' Read as a Date even though it shares the _eurs ending with the Decimal pstav_eurs. The
		''' suffix says nothing about the type.
		''' </summary>
		Public Overridable ReadOnly Property prepo_eurs As Date
			Get
				Return GetRowDate("prepo_eurs")
			End Get
		End Property
	End Class
	''' <summary>
	''' The widest row view here. Paired columns with _md and _dl suffixes (md/dl, hs, cbu, cfa,
	''' typ, zak, kbu, dsp) sit next to unsuffixed columns such as hs, typ, cbu, cfa, zak, kbu and
	''' dsp. Amounts come as the pairs kcs_md/kcs_dl, kcs_mdz/kcs_dlz and kcs_mdeurs/kcs_dleurs.
	''' Each column is read on its own, and nothing checks that an md value agrees with its dl
	''' partner or with the unsuffixed column.
	''' </summary>
	Public Class Dennik
		Inherits VfpDbf

		''' <summary>
		''' Boolean via GetRowBoolean, whereas the flag-like predk in this class is read as a
		''' string.
		''' </summary>
		Public Overridable ReadOnly Property zau As Boolean
			Get
				Return GetRowBoolean("zau")
			End Get
		End Property
		Public Overridable ReadOnly Property typz As String
			Get
				Return GetRowString("typz")
			End Get
		End Property
		''' <summary>
		''' agenda, porc, cisdok and poloz all use the integer reader and come back as Decimal, so
		''' sorting or comparing them needs no conversion.
		''' </summary>
		Public Overridable ReadOnly Property agenda As decimal
			Get
				Return GetRowInteger("agenda")
			End Get
		End Property
		Public Overridable ReadOnly Property porc As decimal
			Get
				Return GetRowInteger("porc")
			End Get
		End Property
		Public Overridable ReadOnly Property druh As String
			Get
				Return GetRowString("druh")
			End Get
		End Property
		Public Overridable ReadOnly Property cisdok As decimal
			Get
				Return GetRowInteger("cisdok")
			End Get
		End Property
		Public Overridable ReadOnly Property poloz As decimal
			Get
				Return GetRowInteger("poloz")
			End Get
		End Property
		''' <summary>
		''' One of three date columns in this table, with dsp and the dsp_md/dsp_dl pair. Each is
		''' read separately.
		''' </summary>
		Public Overridable ReadOnly Property datum As Date
			Get
				Return GetRowDate("datum")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet As String
			Get
				Return GetRowString("ucet")
			End Get
		End Property
		Public Overridable ReadOnly Property hs As String
			Get
				Return GetRowString("hs")
			End Get
		End Property
		Public Overridable ReadOnly Property typ As String
			Get
				Return GetRowString("typ")
			End Get
		End Property
		Public Overridable ReadOnly Property zdroj As String
			Get
				Return GetRowString("zdroj")
			End Get
		End Property
		Public Overridable ReadOnly Property uid As String
			Get
				Return GetRowString("uid")
			End Get
		End Property
		''' <summary>
		''' md and dl are read as strings. The Decimal values with matching suffixes come from
		''' kcs_md and kcs_dl further down.
		''' </summary>
		Public Overridable ReadOnly Property md As String
			Get
				Return GetRowString("md")
			End Get
		End Property
		Public Overridable ReadOnly Property hs_md As String
			Get
				Return GetRowString("hs_md")
			End Get
		End Property
		Public Overridable ReadOnly Property dl As String
			Get
				Return GetRowString("dl")
			End Get
		End Property
		Public Overridable ReadOnly Property hs_dl As String
			Get
				Return GetRowString("hs_dl")
			End Get
		End Property
		''' <summary>
		''' The kcs amount columns are read separately with no sign change or netting. A row storing
		''' 100.50 in kcs_md and 0 in kcs_dl returns exactly those two values.
		''' </summary>
		Public Overridable ReadOnly Property kcs_md As decimal
			Get
				Return GetRowDecimal("kcs_md")
			End Get
		End Property
		Public Overridable ReadOnly Property kcs_dl As decimal
			Get
				Return GetRowDecimal("kcs_dl")
			End Get
		End Property
		Public Overridable ReadOnly Property kcs_mdz As decimal
			Get
				Return GetRowDecimal("kcs_mdz")
			End Get
		End Property
		Public Overridable ReadOnly Property kcs_dlz As decimal
			Get
				Return GetRowDecimal("kcs_dlz")
			End Get
		End Property
		Public Overridable ReadOnly Property mena As String
			Get
				Return GetRowString("mena")
			End Get
		End Property
		''' <summary>
		''' Integer reader widened to Decimal. It sits next to the text column mena but is not
		''' combined with it here.
		''' </summary>
		Public Overridable ReadOnly Property poc_meny As decimal
			Get
				Return GetRowInteger("poc_meny")
			End Get
		End Property
		Public Overridable ReadOnly Property poznamka As String
			Get
				Return GetRowString("poznamka")
			End Get
		End Property
		Public Overridable ReadOnly Property dat_zmen As Date
			Get
				Return GetRowDate("dat_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property cas_zmen As String
			Get
				Return GetRowString("cas_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property kod_zmen As String
			Get
				Return GetRowString("kod_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property cbu As String
			Get
				Return GetRowString("cbu")
			End Get
		End Property
		Public Overridable ReadOnly Property cfa As String
			Get
				Return GetRowString("cfa")
			End Get
		End Property
		Public Overridable ReadOnly Property kbu As String
			Get
				Return GetRowString("kbu")
			End Get
		End Property
		Public Overridable ReadOnly Property dsp As Date
			Get
				Return GetRowDate("dsp")
			End Get
		End Property
		Public Overridable ReadOnly Property firma As String
			Get
				Return GetRowString("firma")
			End Get
		End Property
		Public Overridable ReadOnly Property cbu_md As String
			Get
				Return GetRowString("cbu_md")
			End Get
		End Property
		Public Overridable ReadOnly Property cbu_dl As String
			Get
				Return GetRowString("cbu_dl")
			End Get
		End Property
		Public Overridable ReadOnly Property cfa_md As String
			Get
				Return GetRowString("cfa_md")
			End Get
		End Property
		Public Overridable ReadOnly Property cfa_dl As String
			Get
				Return GetRowString("cfa_dl")
			End Get
		End Property
		Public Overridable ReadOnly Property typ_md As String
			Get
				Return GetRowString("typ_md")
			End Get
		End Property
		Public Overridable ReadOnly Property typ_dl As String
			Get
				Return GetRowString("typ_dl")
			End Get
		End Property
		Public Overridable ReadOnly Property zak_md As String
			Get
				Return GetRowString("zak_md")
			End Get
		End Property
		Public Overridable ReadOnly Property zak_dl As String
			Get
				Return GetRowString("zak_dl")
			End Get
		End Property
		Public Overridable ReadOnly Property zak As String
			Get
				Return GetRowString("zak")
			End Get
		End Property
		Public Overridable ReadOnly Property kbu_md As String
			Get
				Return GetRowString("kbu_md")
			End Get
		End Property
		Public Overridable ReadOnly Property kbu_dl As String
			Get
				Return GetRowString("kbu_dl")
			End Get
		End Property
		Public Overridable ReadOnly Property dsp_md As Date
			Get
				Return GetRowDate("dsp_md")
			End Get
		End Property
		Public Overridable ReadOnly Property dsp_dl As Date
			Get
				Return GetRowDate("dsp_dl")
			End Get
		End Property
		Public Overridable ReadOnly Property druh1 As String
			Get
				Return GetRowString("druh1")
			End Get
		End Property
		Public Overridable ReadOnly Property zaz_den As String
			Get
				Return GetRowString("zaz_den")
			End Get
		End Property
		Public Overridable ReadOnly Property zaz_hpr As String
			Get
				Return GetRowString("zaz_hpr")
			End Get
		End Property
		Public Overridable ReadOnly Property u_obd As String
			Get
				Return GetRowString("u_obd")
			End Get
		End Property
		Public Overridable ReadOnly Property u_obdrok As String
			Get
				Return GetRowString("u_obdrok")
			End Get
		End Property
		Public Overridable ReadOnly Property uzivatel As String
			Get
				Return GetRowString("uzivatel")
			End Get
		End Property
		Public Overridable ReadOnly Property zaznam As String
			Get
				Return GetRowString("zaznam")
			End Get
		End Property
		Public Overridable ReadOnly Property cisdav As decimal
			Get
				Return GetRowInteger("cisdav")
			End Get
		End Property
		Public Overridable ReadOnly Property id_sys As String
			Get
				Return GetRowString("id_sys")
			End Get
		End Property
		''' <summary>
		''' znak_par and zpar_zah use the integer reader, so their values arrive as whole Decimals.
		''' </summary>
		Public Overridable ReadOnly Property znak_par As decimal
			Get
				Return GetRowInteger("znak_par")
			End Get
		End Property
		Public Overridable ReadOnly Property zpar_zah As decimal
			Get
				Return GetRowInteger("zpar_zah")
			End Get
		End Property
		Public Overridable ReadOnly Property oznac As String
			Get
				Return GetRowString("oznac")
			End Get
		End Property
		Public Overridable ReadOnly Property zapuh As String
			Get
				Return GetRowString("zapuh")
			End Get
		End Property
		''' <summary>
		''' Read as text here, while BanPar reads a column of the same name as Boolean. Code
		''' handling both tables cannot share one type for it.
		''' </summary>
		Public Overridable ReadOnly Property predk As String
			Get
				Return GetRowString("predk")
			End Get
		End Property
		Public Overridable ReadOnly Property koduh As String
			Get
				Return GetRowString("koduh")
			End Get
		End Property
		Public Overridable ReadOnly Property tz As String
			Get
				Return GetRowString("tz")
			End Get
		End Property
		Public Overridable ReadOnly Property zaz_dph As String
			Get
				Return GetRowString("zaz_dph")
			End Get
		End Property
		Public Overridable ReadOnly Property apl_skr As String
			Get
				Return GetRowString("apl_skr")
			End Get
		End Property
		Public Overridable ReadOnly Property apl_dpr As String
			Get
				Return GetRowString("apl_dpr")
			End Get
		End Property
		Public Overridable ReadOnly Property apl_mod As String
			Get
				Return GetRowString("apl_mod")
			End Get
		End Property
		Public Overridable ReadOnly Property apl_cis As String
			Get
				Return GetRowString("apl_cis")
			End Get
		End Property
		Public Overridable ReadOnly Property apl_uid As String
			Get
				Return GetRowString("apl_uid")
			End Get
		End Property
		Public Overridable ReadOnly Property apl_zdr As String
			Get
				Return GetRowString("apl_zdr")
			End Get
		End Property
		Public Overridable ReadOnly Property zaz_fenrevel As String
			Get
				Return GetRowString("zaz_fenrevel")
			End Get
		End Property
		Public Overridable ReadOnly Property den_fenrevel As String
			Get
				Return GetRowString("den_fenrevel")
			End Get
		End Property
		''' <summary>
		''' salucet and zah_ano are the only Boolean columns in this class apart from zau.
		''' </summary>
		Public Overridable ReadOnly Property salucet As Boolean
			Get
				Return GetRowBoolean("salucet")
			End Get
		End Property
		Public Overridable ReadOnly Property zah_ano As Boolean
			Get
				Return GetRowBoolean("zah_ano")
			End Get
		End Property
		Public Overridable ReadOnly Property id_dav As String
			Get
				Return GetRowString("id_dav")
			End Get
		End Property
		Public Overridable ReadOnly Property cf_kat As String
			Get
				Return GetRowString("cf_kat")
			End Get
		End Property
		Public Overridable ReadOnly Property u_kat_1 As String
			Get
				Return GetRowString("u_kat_1")
			End Get
		End Property
		Public Overridable ReadOnly Property u_kat_2 As String
			Get
				Return GetRowString("u_kat_2")
			End Get
		End Property
		''' <summary>
		''' kcs_mdeurs and kcs_dleurs are separate Decimal columns. Nothing here derives them from
		''' kcs_md or kcs_dl.
		''' </summary>
		Public Overridable ReadOnly Property kcs_mdeurs As decimal
			Get
				Return GetRowDecimal("kcs_mdeurs")
			End Get
		End Property
		Public Overridable ReadOnly Property kcs_dleurs As decimal
			Get
				Return GetRowDecimal("kcs_dleurs")
			End Get
		End Property
	End Class
	''' <summary>
	''' Small row view of five text columns. Most property names are capitalised, but each getter
	''' passes the lower-case column name to GetRowString, so the literal string, not the property
	''' spelling, selects the column.
	''' </summary>
	Public Class Dotnetwpu
		Inherits VfpDbf

		Public Overridable ReadOnly Property mesiac As String
			Get
				Return GetRowString("mesiac")
			End Get
		End Property
		''' <summary>
		''' Returned as a String, unlike the Decimal rok in Odpisy. Comparing the two needs an
		''' explicit conversion by the caller.
		''' </summary>
		Public Overridable ReadOnly Property Rok As String
			Get
				Return GetRowString("rok")
			End Get
		End Property
		Public Overridable ReadOnly Property Ico As String
			Get
				Return GetRowString("ico")
			End Get
		End Property
		Public Overridable ReadOnly Property Firma As String
			Get
				Return GetRowString("firma")
			End Get
		End Property
		Public Overridable ReadOnly Property DiskFirma As String
			Get
				Return GetRowString("diskfirma")
			End Get
		End Property
	End Class
	''' <summary>
	''' Row view of text columns plus one date. Its two flags are read as text and converted with
	''' CBool rather than read through GetRowBoolean, so they follow the language's string
	''' conversion rules.
	''' </summary>
	Public Class Parhla
		Inherits VfpDbf

		Public Overridable ReadOnly Property cipa As decimal
			Get
				Return GetRowInteger("cipa")
			End Get
		End Property
		Public Overridable ReadOnly Property krnaz As String
			Get
				Return GetRowString("krnaz")
			End Get
		End Property
		Public Overridable ReadOnly Property ico As String
			Get
				Return GetRowString("ico")
			End Get
		End Property
		Public Overridable ReadOnly Property dic As String
			Get
				Return GetRowString("dic")
			End Get
		End Property
		Public Overridable ReadOnly Property icdph As String
			Get
				Return GetRowString("icdph")
			End Get
		End Property
		Public Overridable ReadOnly Property nazov1 As String
			Get
				Return GetRowString("nazov1")
			End Get
		End Property
		Public Overridable ReadOnly Property nazov2 As String
			Get
				Return GetRowString("nazov2")
			End Get
		End Property
		Public Overridable ReadOnly Property nazov3 As String
			Get
				Return GetRowString("nazov3")
			End Get
		End Property
		Public Overridable ReadOnly Property ulica As String
			Get
				Return GetRowString("ulica")
			End Get
		End Property
		Public Overridable ReadOnly Property mesto As String
			Get
				Return GetRowString("mesto")
			End Get
		End Property
		Public Overridable ReadOnly Property psc As String
			Get
				Return GetRowString("psc")
			End Get
		End Property
		Public Overridable ReadOnly Property fyzos As String
			Get
				Return GetRowString("fyzos")
			End Get
		End Property
		''' <summary>
		''' CBool on a String accepts True or False in any letter case, or numeric text where zero
		''' gives False and any other number gives True. For example, "1" gives True and "0" gives
		''' False. Any other text raises InvalidCastException, which surfaces from this getter.
		''' </summary>
		Public Overridable ReadOnly Property platdph As Boolean
			Get
				Return CBool(GetRowString("platdph"))
			End Get
		End Property
		''' <summary>
		''' Uses the same CBool conversion as platdph, with the same accepted text forms and the
		''' same exception on other text.
		''' </summary>
		Public Overridable ReadOnly Property nezdosoba As Boolean
			Get
				Return CBool(GetRowString("nezdosoba"))
			End Get
		End Property
		''' <summary>
		''' The column literal here is dodo, which differs from the property name. Renaming either
		''' side independently changes which column callers get.
		''' </summary>
		Public Overridable ReadOnly Property dod As String
			Get
				Return GetRowString("dodo")
			End Get
		End Property
		Public Overridable ReadOnly Property povolsbl As String
			Get
				Return GetRowString("povolsbl")
			End Get
		End Property
		Public Overridable ReadOnly Property dregsk As Date
			Get
				Return GetRowDate("dregsk")
			End Get
		End Property
	End Class
	''' <summary>
	''' Row view with text columns, two integer columns and two dates. ucet_im and ucet_opr match
	''' column names in Dimm, and odpskup matches Odpskupa, each read with the same reader type as
	''' there.
	''' </summary>
	Public Class Druhim
		Inherits VfpDbf

		Public Overridable ReadOnly Property cdruh As String
			Get
				Return GetRowString("cdruh")
			End Get
		End Property
		Public Overridable ReadOnly Property pol As String
			Get
				Return GetRowString("pol")
			End Get
		End Property
		Public Overridable ReadOnly Property nazov_d As String
			Get
				Return GetRowString("nazov_d")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet_im As String
			Get
				Return GetRowString("ucet_im")
			End Get
		End Property
		Public Overridable ReadOnly Property ucet_opr As String
			Get
				Return GetRowString("ucet_opr")
			End Get
		End Property
		Public Overridable ReadOnly Property odpskup As decimal
			Get
				Return GetRowInteger("odpskup")
			End Get
		End Property
		''' <summary>
		''' A second integer column next to odpskup, read the same way and returned as Decimal. The
		''' two are not related to each other in this class.
		''' </summary>
		Public Overridable ReadOnly Property odpskupuct As decimal
			Get
				Return GetRowInteger("odpskupuct")
			End Get
		End Property
		Public Overridable ReadOnly Property typ_im As String
			Get
				Return GetRowString("typ_im")
			End Get
		End Property
		Public Overridable ReadOnly Property kod_zmen As String
			Get
				Return GetRowString("kod_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property cas_zmen As String
			Get
				Return GetRowString("cas_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property dat_zmen As Date
			Get
				Return GetRowDate("dat_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property povcdruh As String
			Get
				Return GetRowString("povcdruh")
			End Get
		End Property
		Public Overridable ReadOnly Property nazov_p As String
			Get
				Return GetRowString("nazov_p")
			End Get
		End Property
		''' <summary>
		''' Like dat_zmen, read through GetRowDate, so empty-date handling is whatever the base
		''' reader does.
		''' </summary>
		Public Overridable ReadOnly Property dat_plat As Date
			Get
				Return GetRowDate("dat_plat")
			End Get
		End Property
	End Class
	''' <summary>
	''' The largest numeric row view. It holds twelve numbered triples of uoc, doc and sk columns,
	''' twelve uoc and twelve doc columns with an e suffix, summary columns ending in p, c and zost,
	''' two zvyshod/zvysdat pairs and a vyrc19 group, plus flags, dates and change fields. Each
	''' property reads one column, and no totals or cross-checks are computed, so any sum over the
	''' numbered columns must be built by the caller.
	''' </summary>
	Public Class Odpisy
		Inherits VfpDbf

		''' <summary>
		''' Single-letter Boolean column read as it stands through GetRowBoolean.
		''' </summary>
		Public Overridable ReadOnly Property d As Boolean
			Get
				Return GetRowBoolean("d")
			End Get
		End Property
		''' <summary>
		''' Read with GetRowInteger, while Dimm reads a column of the same name with GetRowLong.
		''' Both return Decimal, but the base readers doing the conversion differ.
		''' </summary>
		Public Overridable ReadOnly Property evci As decimal
			Get
				Return GetRowInteger("evci")
			End Get
		End Property
		Public Overridable ReadOnly Property znacka As String
			Get
				Return GetRowString("znacka")
			End Get
		End Property
		Public Overridable ReadOnly Property pol As decimal
			Get
				Return GetRowInteger("pol")
			End Get
		End Property
		''' <summary>
		''' Integer reader, so a stored 2020 comes back as 2020D. Dotnetwpu exposes its Rok as a
		''' String instead.
		''' </summary>
		Public Overridable ReadOnly Property rok As decimal
			Get
				Return GetRowInteger("rok")
			End Get
		End Property
		''' <summary>
		''' First of the numbered triples. For each n from 1 to 12, the uoc, doc and sk columns use
		''' the same Decimal reader and share nothing but the number in their names.
		''' </summary>
		Public Overridable ReadOnly Property uoc1 As decimal
			Get
				Return GetRowDecimal("uoc1")
			End Get
		End Property
		Public Overridable ReadOnly Property doc1 As decimal
			Get
				Return GetRowDecimal("doc1")
			End Get
		End Property
		Public Overridable ReadOnly Property sk1 As decimal
			Get
				Return GetRowDecimal("sk1")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc2 As decimal
			Get
				Return GetRowDecimal("uoc2")
			End Get
		End Property
		Public Overridable ReadOnly Property doc2 As decimal
			Get
				Return GetRowDecimal("doc2")
			End Get
		End Property
		Public Overridable ReadOnly Property sk2 As decimal
			Get
				Return GetRowDecimal("sk2")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc3 As decimal
			Get
				Return GetRowDecimal("uoc3")
			End Get
		End Property
		Public Overridable ReadOnly Property doc3 As decimal
			Get
				Return GetRowDecimal("doc3")
			End Get
		End Property
		Public Overridable ReadOnly Property sk3 As decimal
			Get
				Return GetRowDecimal("sk3")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc4 As decimal
			Get
				Return GetRowDecimal("uoc4")
			End Get
		End Property
		Public Overridable ReadOnly Property doc4 As decimal
			Get
				Return GetRowDecimal("doc4")
			End Get
		End Property
		Public Overridable ReadOnly Property sk4 As decimal
			Get
				Return GetRowDecimal("sk4")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc5 As decimal
			Get
				Return GetRowDecimal("uoc5")
			End Get
		End Property
		Public Overridable ReadOnly Property doc5 As decimal
			Get
				Return GetRowDecimal("doc5")
			End Get
		End Property
		Public Overridable ReadOnly Property sk5 As decimal
			Get
				Return GetRowDecimal("sk5")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc6 As decimal
			Get
				Return GetRowDecimal("uoc6")
			End Get
		End Property
		Public Overridable ReadOnly Property doc6 As decimal
			Get
				Return GetRowDecimal("doc6")
			End Get
		End Property
		Public Overridable ReadOnly Property sk6 As decimal
			Get
				Return GetRowDecimal("sk6")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc7 As decimal
			Get
				Return GetRowDecimal("uoc7")
			End Get
		End Property
		Public Overridable ReadOnly Property doc7 As decimal
			Get
				Return GetRowDecimal("doc7")
			End Get
		End Property
		Public Overridable ReadOnly Property sk7 As decimal
			Get
				Return GetRowDecimal("sk7")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc8 As decimal
			Get
				Return GetRowDecimal("uoc8")
			End Get
		End Property
		Public Overridable ReadOnly Property doc8 As decimal
			Get
				Return GetRowDecimal("doc8")
			End Get
		End Property
		Public Overridable ReadOnly Property sk8 As decimal
			Get
				Return GetRowDecimal("sk8")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc9 As decimal
			Get
				Return GetRowDecimal("uoc9")
			End Get
		End Property
		Public Overridable ReadOnly Property doc9 As decimal
			Get
				Return GetRowDecimal("doc9")
			End Get
		End Property
		Public Overridable ReadOnly Property sk9 As decimal
			Get
				Return GetRowDecimal("sk9")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc10 As decimal
			Get
				Return GetRowDecimal("uoc10")
			End Get
		End Property
		Public Overridable ReadOnly Property doc10 As decimal
			Get
				Return GetRowDecimal("doc10")
			End Get
		End Property
		Public Overridable ReadOnly Property sk10 As decimal
			Get
				Return GetRowDecimal("sk10")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc11 As decimal
			Get
				Return GetRowDecimal("uoc11")
			End Get
		End Property
		Public Overridable ReadOnly Property doc11 As decimal
			Get
				Return GetRowDecimal("doc11")
			End Get
		End Property
		Public Overridable ReadOnly Property sk11 As decimal
			Get
				Return GetRowDecimal("sk11")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc12 As decimal
			Get
				Return GetRowDecimal("uoc12")
			End Get
		End Property
		Public Overridable ReadOnly Property doc12 As decimal
			Get
				Return GetRowDecimal("doc12")
			End Get
		End Property
		Public Overridable ReadOnly Property sk12 As decimal
			Get
				Return GetRowDecimal("sk12")
			End Get
		End Property
		''' <summary>
		''' drokp, drokc and dzost, then urokp, urokc and uzost, are separate Decimal columns.
		''' Nothing here checks that any of them matches a sum of the numbered columns.
		''' </summary>
		Public Overridable ReadOnly Property drokp As decimal
			Get
				Return GetRowDecimal("drokp")
			End Get
		End Property
		Public Overridable ReadOnly Property drokc As decimal
			Get
				Return GetRowDecimal("drokc")
			End Get
		End Property
		Public Overridable ReadOnly Property dzost As decimal
			Get
				Return GetRowDecimal("dzost")
			End Get
		End Property
		Public Overridable ReadOnly Property urokp As decimal
			Get
				Return GetRowDecimal("urokp")
			End Get
		End Property
		Public Overridable ReadOnly Property urokc As decimal
			Get
				Return GetRowDecimal("urokc")
			End Get
		End Property
		Public Overridable ReadOnly Property uzost As decimal
			Get
				Return GetRowDecimal("uzost")
			End Get
		End Property
		''' <summary>
		''' Amount and date come in numbered pairs, zvyshod1 with zvysdat1 and zvyshod2 with
		''' zvysdat2. The pairing exists only in the names, as each property reads its column alone.
		''' </summary>
		Public Overridable ReadOnly Property zvyshod1 As decimal
			Get
				Return GetRowDecimal("zvyshod1")
			End Get
		End Property
		Public Overridable ReadOnly Property zvysdat1 As Date
			Get
				Return GetRowDate("zvysdat1")
			End Get
		End Property
		Public Overridable ReadOnly Property zvyshod2 As decimal
			Get
				Return GetRowDecimal("zvyshod2")
			End Get
		End Property
		Public Overridable ReadOnly Property zvysdat2 As Date
			Get
				Return GetRowDate("zvysdat2")
			End Get
		End Property
		Public Overridable ReadOnly Property vskoda As Boolean
			Get
				Return GetRowBoolean("vskoda")
			End Get
		End Property
		Public Overridable ReadOnly Property dat_zmen As Date
			Get
				Return GetRowDate("dat_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property kod_zmen As String
			Get
				Return GetRowString("kod_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property cas_zmen As String
			Get
				Return GetRowString("cas_zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property ver_zmen As String
			Get
				Return GetRowString("ver_zmen")
			End Get
		End Property
		''' <summary>
		''' Read as text, like the other change-tracking columns kod_zmen, cas_zmen and ver_zmen in
		''' this class.
		''' </summary>
		Public Overridable ReadOnly Property poist_zm As String
			Get
				Return GetRowString("poist_zm")
			End Get
		End Property
		''' <summary>
		''' zmen and zmenu are two separate Boolean columns read with the same reader.
		''' </summary>
		Public Overridable ReadOnly Property zmen As Boolean
			Get
				Return GetRowBoolean("zmen")
			End Get
		End Property
		Public Overridable ReadOnly Property zmenu As Boolean
			Get
				Return GetRowBoolean("zmenu")
			End Get
		End Property
		Public Overridable ReadOnly Property zaznam As String
			Get
				Return GetRowString("zaznam")
			End Get
		End Property
		Public Overridable ReadOnly Property idos As Boolean
			Get
				Return GetRowBoolean("idos")
			End Get
		End Property
		Public Overridable ReadOnly Property z_dosu As String
			Get
				Return GetRowString("z_dosu")
			End Get
		End Property
		''' <summary>
		''' The e-suffixed columns mirror uoc1 to uoc12 and, further down, doc1 to doc12. There is
		''' no sk column with the suffix, so code looping over both sets must not expect an sk
		''' property ending in e.
		''' </summary>
		Public Overridable ReadOnly Property uoc1e As decimal
			Get
				Return GetRowDecimal("uoc1e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc2e As decimal
			Get
				Return GetRowDecimal("uoc2e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc3e As decimal
			Get
				Return GetRowDecimal("uoc3e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc4e As decimal
			Get
				Return GetRowDecimal("uoc4e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc5e As decimal
			Get
				Return GetRowDecimal("uoc5e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc6e As decimal
			Get
				Return GetRowDecimal("uoc6e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc7e As decimal
			Get
				Return GetRowDecimal("uoc7e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc8e As decimal
			Get
				Return GetRowDecimal("uoc8e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc9e As decimal
			Get
				Return GetRowDecimal("uoc9e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc10e As decimal
			Get
				Return GetRowDecimal("uoc10e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc11e As decimal
			Get
				Return GetRowDecimal("uoc11e")
			End Get
		End Property
		Public Overridable ReadOnly Property uoc12e As decimal
			Get
				Return GetRowDecimal("uoc12e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc1e As decimal
			Get
				Return GetRowDecimal("doc1e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc2e As decimal
			Get
				Return GetRowDecimal("doc2e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc3e As decimal
			Get
				Return GetRowDecimal("doc3e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc4e As decimal
			Get
				Return GetRowDecimal("doc4e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc5e As decimal
			Get
				Return GetRowDecimal("doc5e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc6e As decimal
			Get
				Return GetRowDecimal("doc6e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc7e As decimal
			Get
				Return GetRowDecimal("doc7e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc8e As decimal
			Get
				Return GetRowDecimal("doc8e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc9e As decimal
			Get
				Return GetRowDecimal("doc9e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc10e As decimal
			Get
				Return GetRowDecimal("doc10e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc11e As decimal
			Get
				Return GetRowDecimal("doc11e")
			End Get
		End Property
		Public Overridable ReadOnly Property doc12e As decimal
			Get
				Return GetRowDecimal("doc12e")
			End Get
		End Property
		''' <summary>
		''' Suffixed counterparts exist only for drokc, dzost, urokc and uzost. drokp and urokp have
		''' none in this class.
		''' </summary>
		Public Overridable ReadOnly Property drokce As decimal
			Get
				Return GetRowDecimal("drokce")
			End Get
		End Property
		Public Overridable ReadOnly Property dzoste As decimal
			Get
				Return GetRowDecimal("dzoste")
			End Get
		End Property
		Public Overridable ReadOnly Property urokce As decimal
			Get
				Return GetRowDecimal("urokce")
			End Get
		End Property
		Public Overridable ReadOnly Property uzoste As decimal
			Get
				Return GetRowDecimal("uzoste")
			End Get
		End Property
		''' <summary>
		''' Read as Decimal and not tied to any other column here.
		''' </summary>
		Public Overridable ReadOnly Property neuplat As decimal
			Get
				Return GetRowDecimal("neuplat")
			End Get
		End Property
		''' <summary>
		''' Integer reader widened to Decimal, while every vyrc19 column after it uses
		''' GetRowDecimal.
		''' </summary>
		Public Overridable ReadOnly Property vyrcmes As decimal
			Get
				Return GetRowInteger("vyrcmes")
			End Get
		End Property
		''' <summary>
		''' Eight Decimal columns share the vyrc19 prefix with the endings z, d, zd, ue, zue, de and
		''' zde, plus the bare name. Each is read on its own, and none is computed from another
		''' here.
		''' </summary>
		Public Overridable ReadOnly Property vyrc19 As decimal
			Get
				Return GetRowDecimal("vyrc19")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrc19z As decimal
			Get
				Return GetRowDecimal("vyrc19z")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrc19d As decimal
			Get
				Return GetRowDecimal("vyrc19d")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrc19zd As decimal
			Get
				Return GetRowDecimal("vyrc19zd")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrc19ue As decimal
			Get
				Return GetRowDecimal("vyrc19ue")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrc19zue As decimal
			Get
				Return GetRowDecimal("vyrc19zue")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrc19de As decimal
			Get
				Return GetRowDecimal("vyrc19de")
			End Get
		End Property
		Public Overridable ReadOnly Property vyrc19zde As decimal
			Get
				Return GetRowDecimal("vyrc19zde")
			End Get
		End Property
	End Class
End Namespace
