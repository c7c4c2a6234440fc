' Parameter value types are declared in descending value order. Text is 0, so an unset value reads
' as Text, and BezTypu is 9.
Imports System.ComponentModel

Public Enum eParameterTyp
	<Description("Bez typu")> BezTypu = 9
	<Description("Viac hodnôt zo zoznamu")> ViacHodnotZoZoznamu = 5
	<Description("Hodnota zo zoznamu")> HodnotaZoZoznamu = 4
	<Description("Logický")> Logicky = 3
	<Description("Dátum")> Datum = 2
	<Description("Číslo")> Cislo = 1
	<Description("Text")> Text = 0
End Enum
