' Declares, on the Schemas class nested in SocPoist_B2B_API, one auto-implemented read/write
' property for each schema type, named after that type. No logic runs here. Each property holds
' its type's default value until a caller assigns it. Because both classes are Partial, these
' members merge with any other declaration of the same classes at compile time.
Imports System.Xml.Serialization


Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

	Partial Public Class Schemas

		''' <summary>
		''' Each property name matches its type's name except for letter case. Visual Basic
		''' identifiers are case-insensitive, so both spell the same identifier.
		''' </summary>
		Public Property OznamenieDTO As Oznameniedto

		Public Property OznamenieNahradnyPrijemDTO As Oznamenienahradnyprijemdto

		Public Property OznamenieVznikDpnDTO As Oznamenievznikdpndto

		''' <summary>
		''' A B2bGenericResponse property usually sits just before the property its name ends with,
		''' as here with EpnOznamenieDTO. The pairing is by name only, and nothing links the two
		''' values.
		''' </summary>
		Public Property B2bGenericResponseEpnOznamenieDTO As B2bgenericresponseepnoznameniedto

		Public Property EpnOznamenieDTO As Epnoznameniedto

		Public Property InfoDTO As Infodto

		Public Property B2bStringRequest As B2bstringrequest

		Public Property B2bGenericResponseXmlImportResponseDTO As B2bgenericresponsexmlimportresponsedto

		Public Property XmlImportResponseDTO As Xmlimportresponsedto

		Public Property B2bGenericResponseListOznamenieKratkeDTO As B2bgenericresponselistoznameniekratkedto

		Public Property OznamenieKratkeDTO As Oznameniekratkedto

		Public Property B2bGenericResponseGetOznamenie200ResponseDTO As B2bgenericresponsegetoznamenie200responsedto

		Public Property GetOznamenie200ResponseDTO As Getoznamenie200responsedto

		''' <summary>
		''' This wrapper has no partner property, since no String-typed property exists in this
		''' class.
		''' </summary>
		Public Property B2bGenericResponseListString As B2bgenericresponseliststring

		Public Property B2bGenericResponseEpnDetailDTO As B2bgenericresponseepndetaildto

		Public Property EpnAdresaDTO As Epnadresadto

		Public Property EpnDetailDTO As Epndetaildto

		Public Property HistoryDTO As Historydto

		Public Property KontrolaLiecbyDetailDTO As Kontrolaliecbydetaildto

		Public Property B2bGenericResponseListPrehladMvVppDTO As B2bgenericresponselistprehladmvvppdto

		Public Property PrehladMvVppDTO As Prehladmvvppdto

		Public Property B2bGenericResponseListLightCrRolaDTO As B2bgenericresponselistlightcrroladto

		Public Property LightCrRolaDTO As Lightcrroladto

		Public Property B2bGenericResponseListRegisterSearchPeriodInfoObjectDTO As B2bgenericresponselistregistersearchperiodinfoobjectdto

		Public Property RegisterSearchPeriodInfoObjectDTO As Registersearchperiodinfoobjectdto

		Public Property B2bGenericResponseListPrehladRlfoDTO As B2bgenericresponselistprehladrlfodto

		Public Property PrehladRlfoDTO As Prehladrlfodto

		Public Property B2bGenericResponseListIcpvItemDTO As B2bgenericresponselisticpvitemdto

		Public Property IcpvItemDTO As Icpvitemdto

		Public Property B2bGenericResponseListPrehladEldpDTO As B2bgenericresponselistprehladeldpdto

		Public Property PrehladEldpDTO As Prehladeldpdto

		Public Property B2bGenericResponseListLightAbstractSPDocDTO As B2bgenericresponselistlightabstractspdocdto

		Public Property LightAbstractSPDocDTO As Lightabstractspdocdto

		''' <summary>
		''' This pair is split, with its VykazPoistnehoPrispevkovDBDTO partner four properties
		''' further down.
		''' </summary>
		Public Property B2bGenericResponseVykazPoistnehoPrispevkovDBDTO As B2bgenericresponsevykazpoistnehoprispevkovdbdto

		''' <summary>
		''' These three properties and RiadokPrilohyVppDBDTO below have no B2bGenericResponse
		''' counterpart in this class.
		''' </summary>
		Public Property LightEzuDokumentStatDTO As Lightezudokumentstatdto

		Public Property PJCPobockaDTO As Pjcpobockadto

		Public Property PobockaDTO As Pobockadto

		Public Property RiadokPrilohyVppDBDTO As Riadokprilohyvppdbdto

		Public Property VykazPoistnehoPrispevkovDBDTO As Vykazpoistnehoprispevkovdbdto

	End Class
End Class
End Namespace
