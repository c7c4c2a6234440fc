Imports System.Globalization
Imports System.Runtime.CompilerServices

   
Public Module ExtensionsDouble

	''' <summary>
	''' vráti číslo ako string naformátovaný ako mena
	''' </summary>
	<Extension>
	Public Function ToCurrency(Cislo As Double) As String
		' Decimal separator and currency symbol both follow the current culture.
		Return $"{Cislo:# ##0.00} {NumberFormatInfo.CurrentInfo.CurrencySymbol}"
	End Function

End Module
