' Describes a set of named fields as plain data classes, with no behaviour of their own.
' Properties49 holds one descriptor object per field, and each small nested class carries string
' entries such as type, format or ref, the shape used by JSON Schema property definitions.
' Riadkyeldp nests a further descriptor, Items31, for its items. Because Option Strict is Off,
' late-bound member access and implicit narrowing conversions compile in this file without errors.
Option Strict Off
Option Explicit On

Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

	Partial Public Class Properties49

		''' <summary>
		''' Property names match the described fields, but each one holds a descriptor object rather
		''' than the field's value. An unset descriptor is Nothing, so callers must check it before
		''' reading its members.
		''' </summary>
		Public Property formularVyplnil As Formularvyplnil2
		Public Property datumOdoslania As Datumodoslania
		Public Property menoKontaktOsoba As Menokontaktosoba
		Public Property priezviskoKontaktOsoba As Priezviskokontaktosoba
		Public Property email As Email
		Public Property telefon As Telefon3
		Public Property datumPrenosu As Datumprenosu
		Public Property prenos As Prenos
		Public Property eokSP As Eoksp
		Public Property errorsBlob As Errorsblob
		Public Property warningsBlob As Warningsblob
		Public Property errorsBlobAsByte As Errorsblobasbyte
		Public Property warningsBlobAsByte As Warningsblobasbyte
		Public Property ssn As Ssn3
		Public Property [owner] As Owner2
		Public Property kontrolaNesuladBlob As Kontrolanesuladblob
		Public Property kontrolaNesuladBlobAsByte As Kontrolanesuladblobasbyte
		Public Property stavEeldpPopis As Staveeldppopis
		Public Property stavEeldpErr As Staveeldperr
		Public Property datumZanikuPPTrva As Datumzanikupptrva
		Public Property ukoncPopisZel As Ukoncpopiszel
		Public Property uploadDataSet As Uploaddataset
		Public Property datumSpracovania As Datumspracovania
		Public Property hromadnaVazbaId As Hromadnavazbaid
		Public Property refCisloDokumentuEzuRiadneho As Refcislodokumentuezuriadneho
		Public Property zelStat As Zelstat1
		Public Property stavAkceptovaniaView As Stavakceptovaniaview1
		Public Property stavSpracovaniaView As Stavspracovaniaview1
		Public Property typIdentifikatoraView As Typidentifikatoraview2
		Public Property formattedDatumPrijatia As Formatteddatumprijatia
		Public Property formattedDatumSpracovania As Formatteddatumspracovania
		Public Property formattedDatumVzniku As Formatteddatumvzniku
		Public Property formattedDatumZaniku As Formatteddatumzaniku
		Public Property formattedDatumOdoslania As Formatteddatumodoslania
		Public Property kodPobocky As Kodpobocky5
		Public Property opravny As Opravny

	End Class

	''' <summary>
	''' type names the value kind and format refines it. Both are free strings with no validation
	''' here, so a descriptor without a format simply leaves that property Nothing.
	''' </summary>
	Public Class Id13

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Lastupdated5

		Public Property type As String
		Public Property format As String

	End Class

	''' <summary>
	''' A descriptor that carries only type, with no format refinement, unlike Lastupdated5 just
	''' above it.
	''' </summary>
	Public Class Lastupdatedby5

		Public Property type As String

	End Class

	Public Class Createddate5

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Createdby5

		Public Property type As String

	End Class

	Public Class Uuid5

		Public Property type As String

	End Class

	Public Class Typeldp

		Public Property type As String

	End Class

	Public Class Stavakceptovania2

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Stavspracovania2

		Public Property type As String
		Public Property format As String

	End Class

	''' <summary>
	''' Holds a reference string instead of a type, so this field's definition points to another
	''' definition rather than stating its own kind. The brackets only escape the identifier; the
	''' property name is still ref.
	''' </summary>
	Public Class Vstupdocsp

		Public Property [ref] As String

	End Class

	Public Class Gridcardserialnumber

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Gridposition

		Public Property type As String

	End Class

	Public Class Cislodokumentuezu5

		Public Property type As String

	End Class

	Public Class Datumprijatia1

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Casprijatia

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Datumulozenia

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Eokzamestnavatel

		Public Property type As String

	End Class

	Public Class Priezvisko5

		Public Property type As String

	End Class

	Public Class Meno6

		Public Property type As String

	End Class

	Public Class Titul1

		Public Property type As String

	End Class

	Public Class Rodnepriezvisko2

		Public Property type As String

	End Class

	Public Class Predoslepriezvisko

		Public Property type As String

	End Class

	Public Class Miestonarodenia2

		Public Property type As String

	End Class

	Public Class Datumnarodenia2

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Rodnecislo6

		Public Property type As String

	End Class

	Public Class Ulica5

		Public Property type As String

	End Class

	Public Class Orientacnecislo3

		Public Property type As String

	End Class

	Public Class Supisnecislo2

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Obec4

		Public Property type As String

	End Class

	Public Class Psc5

		Public Property type As String

	End Class

	Public Class Stat2

		Public Property type As String

	End Class

	Public Class Datumvznikupp

		Public Property type As String
		Public Property format As String

	End Class

	Public Class Datumzanikupp

		Public Property type As String
		Public Property format As String

	End Class

	''' <summary>
	''' An array-style descriptor: type gives the container kind, and items describes each element
	''' through an Items31 instance. Reading the element definition therefore takes two steps, items
	''' and then its ref.
	''' </summary>
	Public Class Riadkyeldp

		Public Property type As String
		Public Property items As Items31

	End Class

	''' <summary>
	''' Serves as the element descriptor for Riadkyeldp.items and carries only a reference string.
	''' If items is left Nothing, the element kind stays undescribed.
	''' </summary>
	Public Class Items31

		Public Property [ref] As String

	End Class

	Partial Public Class Nazovzel

	End Class

End Class
End Namespace
