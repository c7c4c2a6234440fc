' Holds plain data classes, nested in SocPoist_B2B_API, whose shape mirrors a schema description
' of two records and their fields. A wrapper class pairs a type string with a properties object.
' Each member of the properties object is a small class of its own, holding a type string and, for
' some fields, a format string. Fields that point elsewhere hold only a ref string, and the array
' field nests an items description two levels deep. There is no logic, so every property is an
' auto-property that starts as Nothing and accepts any value.
Namespace EcoSun.Data.Pam.spapi
	Partial Public Class SocPoist_B2B_API
		Partial Public Class Properties54
			Public Property binaryStream() As Binarystream
		End Class

		Public Class Binarystream
			''' <summary>
			''' The brackets escape the reserved word Type, so the property can keep that exact
			''' name.
			''' </summary>
			Public Property [type]() As String

		End Class

		''' <summary>
		''' Top-level description of one record: a type string plus Properties55, which describes
		''' its fields one by one.
		''' </summary>
		Public Class Evidlistdochodpoisteniauploaddatadto
			Public Property [type]() As String

			Public Property properties() As Properties55

		End Class

		''' <summary>
		''' Each field gets its own numbered class, such as Id14 or Lastupdated6, so editing one
		''' field's shape here does not affect the similar classes under Properties56.
		''' </summary>
		Public Class Properties55
			Public Property id() As Id14

			Public Property lastUpdated() As Lastupdated6

			Public Property lastUpdatedBy() As Lastupdatedby6

			Public Property createdDate() As Createddate6

			Public Property createdBy() As Createdby6

			Public Property uuid() As Uuid6

			Public Property nazov() As Nazov2

			Public Property typ() As Typ1

			''' <summary>
			''' Data and Eldp carry a ref string rather than a type, so these two fields point to
			''' another description instead of defining one inline.
			''' </summary>
			Public Property data() As Data

			Public Property eldp() As Eldp

			Public Property xmlContent() As Xmlcontent

		End Class

		Public Class Id14
			Public Property [type]() As String

			Public Property format() As String

		End Class

		Public Class Lastupdated6
			Public Property [type]() As String

			Public Property format() As String

		End Class

		Public Class Lastupdatedby6
			Public Property [type]() As String

		End Class

		Public Class Createddate6
			Public Property [type]() As String

			Public Property format() As String

		End Class

		Public Class Createdby6
			Public Property [type]() As String

		End Class

		Public Class Uuid6
			Public Property [type]() As String

		End Class

		Public Class Nazov2
			Public Property [type]() As String

		End Class

		Public Class Typ1
			Public Property [type]() As String

		End Class

		Public Class Data
			Public Property ref() As String

		End Class

		Public Class Eldp
			Public Property ref() As String

		End Class

		''' <summary>
		''' Describes a nested array: Xmlcontent.items is Items39, whose own items is Items40, which
		''' holds the element's type and format.
		''' </summary>
		Public Class Xmlcontent
			Public Property [type]() As String

			Public Property items() As Items39

		End Class

		Public Class Items39
			Public Property [type]() As String

			Public Property items() As Items40

		End Class

		Public Class Items40
			Public Property [type]() As String

			Public Property format() As String

		End Class

		''' <summary>
		''' Second record description, built the same way as Evidlistdochodpoisteniauploaddatadto
		''' but with Properties56 for its fields.
		''' </summary>
		Public Class Riadokevidlistdochodpoisteniadbdto
			Public Property [type]() As String

			Public Property properties() As Properties56

		End Class

		''' <summary>
		''' Repeats the id-to-uuid field set of Properties55 using separate classes (Id15 through
		''' Uuid7), then adds the row-specific fields.
		''' </summary>
		Public Class Properties56
			Public Property id() As Id15

			Public Property lastUpdated() As Lastupdated7

			Public Property lastUpdatedBy() As Lastupdatedby7

			Public Property createdDate() As Createddate7

			Public Property createdBy() As Createdby7

			Public Property uuid() As Uuid7

			Public Property rok() As Rok

			Public Property znakPoistenia() As Znakpoistenia

			Public Property mesiacOd() As Mesiacod

			Public Property denOd() As Denod

			Public Property mesiacDo() As Mesiacdo

			Public Property denDo() As Dendo

			Public Property vz() As Vz

			Public Property vzVylucDob() As Vzvylucdob

			Public Property dniVylucDob() As Dnivylucdob

			''' <summary>
			''' Typed as Eldp1, a different class from the Eldp used by Properties55.
			''' </summary>
			Public Property eldp() As Eldp1

			Public Property poradCisloRiadok() As Poradcisloriadok

			Public Property rokOd() As Rokod

			Public Property rokDo() As Rokdo

		End Class

		Public Class Id15
			Public Property [type]() As String

			Public Property format() As String

		End Class

		Public Class Lastupdated7
			Public Property [type]() As String

			Public Property format() As String

		End Class

		Public Class Lastupdatedby7
			Public Property [type]() As String

		End Class

		Public Class Createddate7
			Public Property [type]() As String

			Public Property format() As String

		End Class

		Public Class Createdby7
			Public Property [type]() As String

		End Class

		Public Class Uuid7
			Public Property [type]() As String

		End Class

		''' <summary>
		''' Unlike most fields here, Rok carries a format string as well as a type.
		''' </summary>
		Public Class Rok
			Public Property [type]() As String

			Public Property format() As String

		End Class

		Public Class Znakpoistenia
			Public Property [type]() As String

		End Class

		Public Class Mesiacod
			Public Property [type]() As String

			Public Property format() As String

		End Class

	End Class

End Namespace
