Imports System.ComponentModel

''' <summary>
''' liter = 0, so an unset unit reads as litres.
''' </summary>
Public Enum eMjDSN
	<Description("l")> liter = 0
	<Description("kg")> kilogram = 1
End Enum
