' Whether the OOPP notification was sent: 0 not sent, 1 sent, labelled in both languages.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Enum eStavNotifikacieOOPP
	<Description("Nebola odoslaná")>
	<DescriptionEN("Not sent")>
	NebolaOdoslana = 0

	<Description("Bola odoslaná")>
	<DescriptionEN("Sent")>
	BolaOdoslana = 1

End Enum
