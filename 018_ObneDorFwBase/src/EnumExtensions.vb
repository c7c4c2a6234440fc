Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Public Module EnumExtensions

	''' <summary>
	''' Vráti popis položky enumu
	''' </summary>
	''' <typeparam name="T">Typ enumu</typeparam>
	''' <param name="enumValue">Hodnota enumu</param>
	''' <returns>Popis enumu</returns>
	<Extension>
	Public Function GetDescription(Of T As Structure)(enumValue As T) As String
		Return GetDescription(enumValue, False)
	End Function

	''' <summary>
	''' Vráti popis položky enumu
	''' </summary>
	''' <typeparam name="T">Typ enumu</typeparam>
	''' <param name="enumValue">Hodnota enumu</param>
	''' <returns>Popis enumu</returns>
	<Extension>
	Public Function GetDescription(Of T As Structure)(enumValue As T, ChcemPrazdnyPopis As Boolean) As String
		' The Structure constraint still admits non-enum types, so the check happens at run
		' time.
		If Not GetType(T).IsEnum Then Throw New ArgumentException("Typ musí byť typu Enum.")

		Dim hodnota As String = NazovHodnoty(CType(CObj(enumValue), [Enum]))
		Dim pole = GetType(T).GetField(hodnota)
		' Combined flag values and undefined numbers have no matching field, so they fall back
		' like a member without a description.
		If pole Is Nothing Then Return If(ChcemPrazdnyPopis, String.Empty, hodnota)

		' Only the first DescriptionAttribute is used.
		Dim attribut() As DescriptionAttribute = pole.GetCustomAttributes(GetType(DescriptionAttribute), False)
		If attribut IsNot Nothing AndAlso attribut.Length > 0 Then
			Return attribut(0).Description
		End If
		Return If(ChcemPrazdnyPopis, String.Empty, hodnota)
	End Function

End Module
