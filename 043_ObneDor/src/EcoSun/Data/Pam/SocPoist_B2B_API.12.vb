' Models an API schema document as plain property-bag classes. The nested Schemas class has one
' property per named data-transfer schema. Each schema class holds schema keywords such as type,
' format, length limits, examples, references and allOf composition. No logic runs here: other
' code fills and reads these objects, so property names follow the document's keys instead of .NET
' naming. Nested objects that share a key name are told apart by numeric suffixes, as with
' Properties, Properties1 and Properties2.
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

	Partial Public Class Schemas

		Public Property LightRolaDTO As Lightroladto
		Public Property LightVylucenieDTO As Lightvyluceniedto
		Public Property RegistracnyListFoDBDTO As Registracnylistfodbdto
		Public Property B2bGenericResponseMesacnyVykazDBDTO As B2bgenericresponsemesacnyvykazdbdto
		Public Property MesacnyVykazDBDTO As Mesacnyvykazdbdto
		Public Property RiadokPrilohyMvDBDTO As Riadokprilohymvdbdto
		Public Property B2bGenericResponseEvidListDochodPoisteniaDBDTO As B2bgenericresponseevidlistdochodpoisteniadbdto
		Public Property EvidListDochodPoisteniaDBDTO As Evidlistdochodpoisteniadbdto
		Public Property EvidListDochodPoisteniaDBErrorsBlobDTO As Evidlistdochodpoisteniadberrorsblobdto
		Public Property EvidListDochodPoisteniaUploadDataDTO As Evidlistdochodpoisteniauploaddatadto
		Public Property RiadokEvidListDochodPoisteniaDBDTO As Riadokevidlistdochodpoisteniadbdto
		Public Property VstupDocSPDTO As Vstupdocspdto
		Public Property B2bGenericResponseListKnrErrItemDTO As B2bgenericresponselistknrerritemdto
		Public Property KnrErrItemDTO As Knrerritemdto
		Public Property B2bGenericResponseChybyResponseDTO As B2bgenericresponsechybyresponsedto
		Public Property ChybyResponseDTO As Chybyresponsedto

	End Class

	Public Class Infodto
		Public Property required As String
		Public Property type As String
		Public Property properties As Properties
		''' <summary>
		''' The leading underscore is needed because ReadOnly is a reserved word in Visual Basic,
		''' and _enum below carries one for the same reason with Enum.
		''' </summary>
		Public Property _readOnly As Boolean
	End Class

	Public Class Properties
		Public Property statusKod As Statuskod
		Public Property trvanieMs As Trvaniems
		Public Property errorKod As Errorkod
		Public Property errorSprava As Errorsprava
	End Class

	Public Class Statuskod
		Public Property type As String
		Public Property description As String
		Public Property format As String
		''' <summary>
		''' example is an Integer here but a String in Errorkod and Errorsprava, so each example's
		''' type follows the field it describes.
		''' </summary>
		Public Property example As Integer
	End Class

	Public Class Trvaniems
		Public Property type As String
		Public Property description As String
		Public Property format As String
		Public Property example As Integer
	End Class

	Public Class Errorkod
		''' <summary>
		''' Both limits are Integers that default to 0 when a value is never assigned, so an unset
		''' limit reads the same as an explicit zero.
		''' </summary>
		Public Property maxLength As Integer
		Public Property minLength As Integer
		Public Property type As String
		Public Property description As String
		Public Property example As String
	End Class

	Public Class Errorsprava
		Public Property maxLength As Integer
		Public Property minLength As Integer
		Public Property type As String
		Public Property description As String
		Public Property example As String
	End Class

	Public Class Oznamenieextdto
		Public Property type As String
		Public Property properties As Properties1
		''' <summary>
		''' Discriminator only records a propertyName, the name of a field, rather than the set of
		''' subtypes it selects between.
		''' </summary>
		Public Property discriminator As Discriminator
	End Class

	Public Class Properties1
		Public Property identifikatorOznamenia As Identifikatoroznamenia
		Public Property datumPodania As Datumpodania
		Public Property potvrdenieDpn As Potvrdeniedpn
		' Typ oznámenia
		Public Property typOznamenia As Typoznamenia
		Public Property info As Info11
	End Class

	Public Class Identifikatoroznamenia
		Public Property type As String
	End Class

	Public Class Datumpodania
		Public Property type As String
		Public Property format As String
	End Class

	Public Class Potvrdeniedpn
		Public Property type As String
		Public Property format As String
	End Class

	Public Class Typoznamenia
		Public Property type As String
		Public Property _enum As String
	End Class

	Public Class Info11
		Public Property ref As String
	End Class

	Public Class Discriminator
		Public Property propertyName As String
	End Class

	' Oznamenienahradnyprijemextdto
	Public Class Oznamenienahradnyprijemextdto
		Public Property type As String
		''' <summary>
		''' allOf holds a single Allof object that carries both a ref string and its own type and
		''' properties, which is how this schema adds obdobieOd, obdobieDo and
		''' vyplatenaNahradaPrijmu on top of a referenced one.
		''' </summary>
		Public Property allOf As Allof
	End Class

	Public Class Allof
		Public Property ref As String
		Public Property type As String
		Public Property properties As Properties2
	End Class

	Public Class Properties2
		Public Property obdobieOd As Obdobieod
		Public Property obdobieDo As Obdobiedo
		Public Property vyplatenaNahradaPrijmu As Vyplatenanahradaprijmu
	End Class

	Public Class Obdobieod
		Public Property type As String
		Public Property format As String
	End Class

	Public Class Obdobiedo
		Public Property type As String
		Public Property format As String
	End Class

	Public Class Vyplatenanahradaprijmu
		Public Property type As String
	End Class

	' Oznamenievznikdpnextdto
	Public Class Oznamenievznikdpnextdto
		Public Property type As String
		''' <summary>
		''' This schema uses the same allOf pattern but with its own Allof1 type, because its added
		''' properties differ from those in Allof.
		''' </summary>
		Public Property allOf As Allof1
	End Class

End Class
End Namespace
