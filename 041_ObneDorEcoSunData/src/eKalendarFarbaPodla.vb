' Calendar colouring choices: custom selection, users, or activity type, each with Slovak and
' English display texts.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eKalendarFarbaPodla
	<Description("Vlastného výberu")>
	<DescriptionEN("Custom selection")>
	VlastnehoVyberu = 0
	<Description("Používateľov")>
	<DescriptionEN("Users")>
	Užívateľa = 1
	<Description("Typu aktivity")>
	<DescriptionEN("Activity type")>
	TypuAktivity = 2
End Enum
