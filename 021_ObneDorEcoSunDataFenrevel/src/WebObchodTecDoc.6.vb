' Declares, inside this partial class, a private availability enumeration and two public shipment
' and payment enumerations with fixed integer values, the public members labelled through
' Description attributes.
Partial Public Class WebObchodTecDoc
	Inherits WebObchodBase

#Region "konstanty, enumy, struktury"

	''' <summary>
	''' Values skip from 3 to 31, so casting any other integer yields an unnamed value.
	''' </summary>
	Private Enum eTecDocAvailability
		Skladom = 1
		NaDotaz = 2
		NaCeste = 3
		Nedostupne = 31
	End Enum


	Public Enum eShipmentEllarel
		<ComponentModel.Description("Osobný odber")>
		OsobnyOdber = 3
		<ComponentModel.Description("Denný rozvoz")>
		DennyRozvoz = 63
		<ComponentModel.Description("Nočný rozvoz (do 100 €)")>
		NocnyRozvozDo100e = 64
		<ComponentModel.Description("Nočný rozvoz (nad 100 €)")>
		NocnyRozvozNad100e = 65

	End Enum


	Public Enum ePaymentMethodEllarel
		<ComponentModel.Description("Platba vopred na účet - prevodom")>
		OnlinePrevodNaUcet = 8
	End Enum


#End Region

End Class
