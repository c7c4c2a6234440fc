' Registers one rule that runs the inherited KonvertujPoleNadrocna on the KodNedostatku field of
' tDruhNedostatku and returns True exactly when that call does.
Imports ObneDor.Fw.Data

''' <summary>
''' Konverzia poľa KodNedostatku tabuľky tDruhNedostatku
''' </summary>
Public Class KonverziaV846
	Inherits KonverzBase

	Public Sub New(ByVal lAplikaciaData As AplikaciaData)
		MyBase.New(lAplikaciaData)
	End Sub

	Public Overrides Sub InicializaciaPravidiel()
		MyBase.InicializaciaPravidiel()
		' Initialisation registers the rule only when the base left Pravidla empty, so it is never
		' added twice.
		If Pravidla.Count = 0 Then
			PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
		End If
	End Sub

	Public Class KonverznePravidloZmena1
		Inherits KonverznePravidlo

		Public Sub New(ByVal lAplikaciaData As AplikaciaData)
			MyBase.New(lAplikaciaData)
			Druh = eDruhKonverzie.Zmena
			Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia() As Boolean
			Return True
		End Function

		Public Overrides Function Konvertuj() As Boolean
			If KonvertujPoleNadrocna(GetType(tDruhNedostatku), "KodNedostatku") Then Return True

			Return False

		End Function

	End Class

End Class
