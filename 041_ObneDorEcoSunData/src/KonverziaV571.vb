' Grants the user named Administrátori access to permission type PAM_PRIKAZUHR by switching each
' matching tOpravnenie from Zakazane to Povolene. The single registered rule runs PovolOpravnenie
' and returns its result.
Imports ObneDor.Fw.Data

''' <summary>
''' Konverzia: Nastavenie práv - povolenie pre administrátorov opravňovania na príkazy hromadnej parametrizácie
''' </summary>
Public Class KonverziaV571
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

	Public Shared Function PovolOpravnenie(ByVal lAplikaciaData As AplikaciaData) As Boolean
		Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)

		' The filter combines the user's LoginMeno and the permission type's Id. When no rows
		' match, nothing changes and the function still returns True.
		Dim lOpravnenia As New XPCollectionSun(Of tOpravnenie)(lUow, DevExpress.Data.Filtering.CriteriaOperator.Parse("UzivatelBase.LoginMeno = 'Administrátori' And Typ.Id = 'PAM_PRIKAZUHR'"))
		For Each lOpravnenie As tOpravnenie In lOpravnenia
			' Only forbidden entries are changed, and each one is saved and committed at once. Any
			' other Pristup value is left as it is.
			If lOpravnenie.Pristup = ePristup.Zakazane Then
				lOpravnenie.Pristup = ePristup.Povolene
				lOpravnenie.SaveAndCommit()
			End If
		Next
		Return True
	End Function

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
			Dim lKonverziaUspesna As Boolean = False

			' PovolOpravnenie always returns True, so this rule reports success whenever it
			' finishes without an exception.
			If PovolOpravnenie(oAplikaciaData) Then lKonverziaUspesna = True

			Return lKonverziaUspesna
		End Function

	End Class

End Class
