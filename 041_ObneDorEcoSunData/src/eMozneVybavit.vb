' Zero is Vybavene and Nic is 1, so a default value is not Nic.
Imports System.ComponentModel

Public Enum eMozneVybavit
	<Description("Vybavené")> Vybavene = 0
	<Description("Nič")> Nic = 1
	<Description("Čiastočne")> Ciastocne = 2
	<Description("Úplne")> Uplne = 3
End Enum
