' Licence type by user kind: inspection technician 0, service organisation 1, own records 2, each
' labelled in Slovak and English.
Imports ObneDor.Fw.Data

Public Enum eVtzTypLicAppN

	<ComponentModel.Description("Revízny technik")>
	<DescriptionEN("Inspection technician")>
	RevíznyTechnik
	<ComponentModel.Description("Servisná organizácia")>
	<DescriptionEN("Service organization")>
	ServisnáOrganizácia
	<ComponentModel.Description("Vlastná evidencia")>
	<DescriptionEN("Own records")>
	VlastnáEvidencia

End Enum
