' Nested classes that describe data shapes rather than hold the data itself: each member keeps a
' "type" string, sometimes a "format", a nested "properties" block, or a "ref" string naming
' another description. Object descriptions point to a numbered Properties class, whose members are
' each a small class for one field. The two response wrappers share one layout: a properties block
' with "responseData", a list whose element kind is given by an items "ref", and "info", another
' "ref".
Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API
	Public Class Lightcrroladto

		Public Property type As String

		Public Property properties As Properties22

	End Class

	''' <summary>
	''' One member per described field, each typed by its own single-purpose class, so changing one
	''' field's class leaves the others untouched.
	''' </summary>
	Public Class Properties22

		Public Property icpIcz As Icpicz

		Public Property ico As Ico

		Public Property nazov As Nazov

		Public Property pobocka As Pobocka

		Public Property class_name As Class_Name

		Public Property typ_roly As Typ_Roly

		''' <summary>
		''' Only this end date and the start date below have classes that carry "format" besides
		''' "type"; the formatted and "Str" variants further down carry "type" alone.
		''' </summary>
		Public Property datum_ukoncenia As Datum_Ukoncenia

		Public Property dovod_automat_ukonc As Dovod_Automat_Ukonc

		Public Property text As Text

		Public Property forma_zamestnavatela As Forma_Zamestnavatela

		Public Property forma_zamestnavatela_txt As Forma_Zamestnavatela_Txt

		Public Property datum_zaciatku As Datum_Zaciatku

		Public Property formattedDatumZaciatku As Formatteddatumzaciatku
		Public Property datum_ukonceniaStr As Datum_Ukonceniastr
		Public Property formattedDatumUkoncenia As Formatteddatumukoncenia

	End Class

	Public Class Icpicz

		Public Property type As String

	End Class

	Public Class Ico

		Public Property type As String

	End Class

	Public Class Nazov

		Public Property type As String

	End Class

	Public Class Pobocka

		Public Property type As String

	End Class

	Public Class Class_Name

		Public Property type As String

	End Class

	Public Class Typ_Roly

		Public Property type As String

	End Class

	Public Class Datum_Ukoncenia

		Public Property type As String

		Public Property format As String

	End Class

	Public Class Dovod_Automat_Ukonc

		Public Property type As String

	End Class

	Public Class Text

		Public Property type As String

	End Class

	Public Class Forma_Zamestnavatela

		Public Property type As String

	End Class

	Public Class Forma_Zamestnavatela_Txt

		Public Property type As String

	End Class

	Public Class Datum_Zaciatku

		Public Property type As String

		Public Property format As String

	End Class

	Public Class Formatteddatumzaciatku

		Public Property type As String

	End Class

	Public Class Datum_Ukonceniastr

		Public Property type As String

	End Class

	Public Class Formatteddatumukoncenia

		Public Property type As String

	End Class

	''' <summary>
	''' Wrapper for a list of register search period entries: "properties" leads to Properties23,
	''' where responseData describes the list and info refers elsewhere.
	''' </summary>
	Public Class B2bgenericresponselistregistersearchperiodinfoobjectdto

		Public Property required As String

		Public Property type As String

		Public Property properties As Properties23

	End Class

	Public Class Properties23

		Public Property responseData As Responsedata9

		Public Property info As Info20

	End Class

	Public Class Responsedata9

		Public Property type As String

		Public Property items As Items8

	End Class

	''' <summary>
	''' The list's element kind is named through "ref", not described inline.
	''' </summary>
	Public Class Items8

		Public Property ref As String

	End Class

	Public Class Info20

		Public Property ref As String

	End Class

	Public Class Registersearchperiodinfoobjectdto

		Public Property type As String

		Public Property properties As Properties24

	End Class

	Public Class Properties24

		''' <summary>
		''' The period has only a type, while the three counts below each add a format.
		''' </summary>
		Public Property period As Period

		Public Property numberPP As Numberpp

		Public Property numberNP As Numbernp

		Public Property numberD As Numberd

	End Class

	Public Class Period

		Public Property type As String

	End Class

	Public Class Numberpp

		Public Property type As String

		Public Property format As String

	End Class

	Public Class Numbernp

		Public Property type As String

		Public Property format As String

	End Class

	Public Class Numberd

		Public Property type As String

		Public Property format As String

	End Class

	''' <summary>
	''' Same wrapper layout as the one above, but with its own numbered classes (25, 10, 9, 21), so
	''' the two wrappers can change independently.
	''' </summary>
	Public Class B2bgenericresponselistprehladrlfodto

		Public Property required As String

		Public Property type As String

		Public Property properties As Properties25

	End Class

	Public Class Properties25

		Public Property responseData As Responsedata10

		Public Property info As Info21

	End Class

	Public Class Responsedata10

		Public Property type As String

		Public Property items As Items9

	End Class

	Public Class Items9

		Public Property ref As String

	End Class

	Public Class Info21

		Public Property ref As String

	End Class

	Public Class Prehladrlfodto

		Public Property type As String

		''' <summary>
		''' The field list for this description sits in Properties26.
		''' </summary>
		Public Property properties As Properties26

	End Class

End Class
End Namespace
