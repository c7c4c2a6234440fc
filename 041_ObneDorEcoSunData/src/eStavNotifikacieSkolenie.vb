' Sent flag for a Skolenie notification: 0 not sent, 1 sent, the same values as
' eStavNotifikacieOOPP.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Enum eStavNotifikacieSkolenie
	<Description("Nebola odoslaná")>
	<DescriptionEN("Not sent")>
	NebolaOdoslana = 0

	<Description("Bola odoslaná")>
	<DescriptionEN("Sent")>
	BolaOdoslana = 1

End Enum
