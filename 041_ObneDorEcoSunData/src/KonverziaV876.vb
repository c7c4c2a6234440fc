' Sets Mierka to Mesiace on every catalogue and per-device inspection definition. The VTZ types
' tCisDefiniciePrehliadky and tDefiniciaPrehliadky are handled in one step, and the UTZ types
' tUtzCisDefiniciaPrehliadky and tUtzDefiniciaPrehliadky in the other. Each step opens its own
' unit of work of the configured type, saves every object and commits once at its end. The single
' rule runs the VTZ step first, so it is committed before the UTZ step starts.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
''' <summary>
''' V876 - Opravenie číselnej definície prehliadok vyhradne tlakových zariadení a užívatelských tlakových zariadení
''' </summary>
Public Class KonverziaV876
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

	Public Shared Function OpravitCisDefiniciePrehliadokVTZ(ByVal lAplikaciaData As AplikaciaData) As Boolean
		Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)

		'Definovanie mierky pre VTZ
		For Each lCisDefiniciaPreh As tCisDefiniciePrehliadky In New XPCollectionSun(Of tCisDefiniciePrehliadky)(lUow, True)
			' No filter is given, so each definition is overwritten whatever its current scale. A
			' rerun leaves the same result.
			lCisDefiniciaPreh.Mierka = eMierka.Mesiace
			lCisDefiniciaPreh.Save()
		Next

		'Definovanie mierky pre vytvorenie definicie prehliadok pre VTZ
		For Each lDefiniciaPreh As tDefiniciaPrehliadky In New XPCollectionSun(Of tDefiniciaPrehliadky)(lUow, True)
			lDefiniciaPreh.Mierka = eMierka.Mesiace
			lDefiniciaPreh.Save()
		Next

		lUow.CommitChanges()
		Return True
	End Function

	Public Shared Function OpravitCisDefiniciePrehliadokUTZ(ByVal lAplikaciaData As AplikaciaData) As Boolean
		Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)

		'Definovanie mierky pre UTZ
		For Each lUtzCisDefiniciaPreh As tUtzCisDefiniciaPrehliadky In New XPCollectionSun(Of tUtzCisDefiniciaPrehliadky)(lUow, True)
			lUtzCisDefiniciaPreh.Mierka = eMierka.Mesiace
			lUtzCisDefiniciaPreh.Save()
		Next

		'Definovanie mierky pre vytvorenie definicie prehliadok pre UTZ
		For Each lUtzDefiniciaPreh As tUtzDefiniciaPrehliadky In New XPCollectionSun(Of tUtzDefiniciaPrehliadky)(lUow, True)
			lUtzDefiniciaPreh.Mierka = eMierka.Mesiace
			lUtzDefiniciaPreh.Save()
		Next

		' This commits only the UTZ changes. If it fails, the VTZ step has already been committed
		' by then.
		lUow.CommitChanges()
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

			If OpravitCisDefiniciePrehliadokVTZ(oAplikaciaData) Then lKonverziaUspesna = True
			' Both functions return True, so the rule reports success unless one throws. The
			' second runs whatever the first returns.
			If OpravitCisDefiniciePrehliadokUTZ(oAplikaciaData) Then lKonverziaUspesna = True

			Return lKonverziaUspesna
		End Function

	End Class

End Class
