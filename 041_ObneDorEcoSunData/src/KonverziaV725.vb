' Runs the inherited KonvertujPoleNadrocna on two fields from one registered rule: Nazov of
' tDphPlnenie and Popis of tDphDefiniciaVykazRiadok.
Imports ObneDor.Fw.Data


''' <summary>
''' Konverzia Nazov tab. tDphPlnenie a Popis tab. tDphDefiniciaVykazRiadok
''' </summary>
Public Class KonverziaV725
	Inherits KonverzBase

	Public Sub New(ByVal lAplikaciaData As AplikaciaData)
		MyBase.New(lAplikaciaData)
	End Sub

	Public Overrides Sub InicializaciaPravidiel()
		MyBase.InicializaciaPravidiel()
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
			' The result starts as True and neither call's return value is read, so the rule
			' reports success whatever the conversions return.
			Dim lKonverziaUspesna As Boolean = True

			' Both calls run in this order. The second runs even when the first returns False.
			KonvertujPoleNadrocna(GetType(tDphPlnenie), "Nazov")
			KonvertujPoleNadrocna(GetType(tDphDefiniciaVykazRiadok), "Popis")


			Return lKonverziaUspesna
		End Function

	End Class


End Class
