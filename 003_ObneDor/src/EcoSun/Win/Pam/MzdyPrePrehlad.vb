' Holds one employment relationship's tax amounts for a given year and month. Because it is a
' Structure, assignment copies it, so changing a copy's property leaves the original untouched.
Namespace EcoSun.Win.Pam

	Public Structure MzdyPrePrehlad
		''' <summary>
		''' Rok and Mesiac are plain auto-properties with no range check, so any Integer is accepted
		''' as the period.
		''' </summary>
		Public Property Rok As Integer
		Public Property Mesiac As Integer
		Public Property PracPomer As Data.tPamPracovnyPomer
		Public Property VymeriavaciZakladDane As Decimal
		Public Property Dan As Decimal
		Public Property DanOpravaMinObdobia As Decimal
		Public Property RocneZuctovanieDane As Decimal
		Public Property DanovyBonus As Decimal
		Public Property DanovyBonusRZD As Decimal
		Public Property M3_964 As Decimal
		Public Property ZamestnaneckaPremia As Decimal
		Public Property OslobodeneZP14Plat As Decimal
		Public Property DanovyBonusNaUroky As Decimal
	End Structure

End Namespace
