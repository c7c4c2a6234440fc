Imports System.ComponentModel

''' <summary>
''' liter = 0, so an unset unit reads as litres.
''' </summary>
Public Enum eMjDSN
	<Description("l")> liter = 0
	<Description("kg")> kilogram = 1
	' DnsVykazVypocet.OverSadzbu names the units DSNMJ_*; rows 2c and 3d are counted in pieces.
	<Description("ks")> DSNMJ_Kus = 2
	DSNMJ_KG = kilogram
End Enum
