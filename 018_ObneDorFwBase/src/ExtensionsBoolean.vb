Imports System.Runtime.CompilerServices

   
Public Module ExtensionsBoolean

    ''' <summary>
	''' vráti "Áno" alebo "Nie"
	''' </summary>
	<Extension>
	Public Function AnoNie(hodnota As Boolean) As String
		' Fixed Slovak text; the current culture does not change it.
		Return If(hodnota, "Áno", "Nie")

	End Function

	''' <summary>
	''' vráti 1 alebo 0
	''' </summary>
	<Extension>
	Public Function Daj1Alebo0(hodnota As Boolean) As Integer
		Return If(hodnota, 1, 0)
	End Function
End Module
