' Keeps the year list and month array passed to the constructor, and builds a numeric format
' pattern from a requested count of decimal places.
Namespace EcoSun.Data.Pam

Public Class PomPamObdobieAIne

	Private vsetkyMesiace As Integer()
	Private vsetkyRoky As List(Of Integer)

	Public Sub New(ByVal lvsetkyRoky As List(Of Integer), ByVal lvsetkyMesiace As Integer())
		vsetkyRoky = lvsetkyRoky
		vsetkyMesiace = lvsetkyMesiace
	End Sub

	Public Function NastavFormatCisla(ByVal PocetDesatinnychMiest As Byte) As String
		' Replicate's result is appended after the decimal point of the fixed integer pattern.
		Dim FormatCisla As String = "# ### ##0." & Fw.Base.Retazce.Replicate("0", PocetDesatinnychMiest)
		Return FormatCisla
	End Function

End Class


End Namespace
