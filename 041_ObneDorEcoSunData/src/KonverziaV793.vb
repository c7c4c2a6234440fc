' Turns safety-accessory text stored on pressure equipment into linked tBezpecnostnePrislusenstvo
' records. It also adds missing inspection definitions of the type named "Úradná skúška" for UTZ
' devices in groups K6 and K8. The single rule calls OpravitBezpecnostnePrislusenstvo and then
' OpravitTlakoveZariadeniaUTZ, each with its own unit of work created from SpolocneAppData.TypUow
' and committed at its end. GenerujDefiniciePrehliadokPreUradnuSkusku does the per-device work of
' the second step inside the device's own session.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo


''' <summary>
''' Doplnenie bezpecnostneho prislusenstva
''' </summary>
Public Class KonverziaV793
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

	''' <summary>
	''' VTZ accessories are matched by Nazov alone, while UTZ accessory text is split into a name
	''' and a serial number and matched together with the device's Oid.
	''' </summary>
	Public Shared Function OpravitBezpecnostnePrislusenstvo(ByVal lAplikaciaData As AplikaciaData) As Boolean
		Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)
		Dim lBezpecnostnePrislusenstvo As tBezpecnostnePrislusenstvo = Nothing
		Dim lBezpecnostnePrislusenstvoText As String = String.Empty
		Dim lNazov As String = String.Empty
		Dim lVyrobneCislo2 As String = String.Empty

		' Only devices whose BezpecnostnePrislusenstvo member is not null are read. An empty
		' BezpecnostnePrislusenstvoText skips the device.
		For Each lVtzPreh As tVtzZariadenieTlakove In New XPCollectionSun(Of tVtzZariadenieTlakove)(lUow, CriteriaOperator.Parse("BezpecnostnePrislusenstvo IS NOT NULL"))
			lBezpecnostnePrislusenstvoText = lVtzPreh.BezpecnostnePrislusenstvoText
			If Not String.IsNullOrEmpty(lBezpecnostnePrislusenstvoText) Then
				' An accessory with the same Nazov is reused. Otherwise one is created, saved and
				' committed at once, while the device itself is only saved until CommitChanges at
				' the end.
				lBezpecnostnePrislusenstvo = lUow.FindObject(Of tBezpecnostnePrislusenstvo)(CriteriaOperator.Parse("Nazov = ?", lBezpecnostnePrislusenstvoText))
				If lBezpecnostnePrislusenstvo Is Nothing Then
					lBezpecnostnePrislusenstvo = New tBezpecnostnePrislusenstvo(lUow)
					lBezpecnostnePrislusenstvo.Nazov = lBezpecnostnePrislusenstvoText
					lBezpecnostnePrislusenstvo.SaveAndCommit()
				End If
				lVtzPreh.BezpecnostnePrislusenstva.Add(lBezpecnostnePrislusenstvo)
				lVtzPreh.Save()
			End If
		Next

		Dim lUrcenySpecHodn As String = String.Empty

		For Each lUtzPreh As tUtzZariadenieTlakove In New XPCollectionSun(Of tUtzZariadenieTlakove)(lUow, CriteriaOperator.Parse("BezpecnostnePrislusenstvo IS NOT NULL"))

			lBezpecnostnePrislusenstvoText = lUtzPreh.BezpecnostnePrislusenstvoText
			If Not String.IsNullOrEmpty(lBezpecnostnePrislusenstvoText) Then
				'Ak obsahuje text: Manometer v.č. - 17319-004, 17320-001

				If lBezpecnostnePrislusenstvoText.Contains("v.č.") Then
					lNazov = lBezpecnostnePrislusenstvoText.Substring(0, lBezpecnostnePrislusenstvoText.IndexOf("v.č.", StringComparison.Ordinal))
					' The four characters of the marker are skipped, then colons are removed and
					' the rest is trimmed. For example, "Manometer v.č.: 12345" gives the name
					' "Manometer" and the serial number "12345".
					lVyrobneCislo2 = lBezpecnostnePrislusenstvoText.Substring(lBezpecnostnePrislusenstvoText.IndexOf("v.č.", StringComparison.Ordinal) + 4)
					lVyrobneCislo2 = lVyrobneCislo2.Replace(":", String.Empty)
					lVyrobneCislo2 = lVyrobneCislo2.Trim
					' The en dash is checked before the hyphen, and only its first occurrence
					' splits the text. The part before it stays the serial number, and the part
					' after it is appended to the name behind an en dash.
					If lVyrobneCislo2.Contains("–") Then
						lUrcenySpecHodn = lVyrobneCislo2.Substring(lVyrobneCislo2.IndexOf("–"c) + 1)
						lVyrobneCislo2 = lVyrobneCislo2.Substring(0, lVyrobneCislo2.IndexOf("–"c))
						If Not String.IsNullOrEmpty(lUrcenySpecHodn) Then
							lNazov &= "–" & lUrcenySpecHodn.Trim
						End If
					ElseIf lVyrobneCislo2.Contains("-") Then
						' Tracing the sample in the comment above: the rest is "- 17319-004,
						' 17320-001", and the hyphen is at index 0. The serial number therefore
						' becomes empty and the name becomes "Manometer –17319-004, 17320-001".
						lUrcenySpecHodn = lVyrobneCislo2.Substring(lVyrobneCislo2.IndexOf("-"c) + 1)
						lVyrobneCislo2 = lVyrobneCislo2.Substring(0, lVyrobneCislo2.IndexOf("-"c))
						If Not String.IsNullOrEmpty(lUrcenySpecHodn) Then
							lNazov &= "–" & lUrcenySpecHodn.Trim
						End If
					End If
					lNazov = lNazov.Trim
					lVyrobneCislo2 = lVyrobneCislo2.Trim
				Else
					lNazov = lBezpecnostnePrislusenstvoText.Trim
					lVyrobneCislo2 = String.Empty
				End If

				' An empty serial number is matched against VyrobneCislo IS NULL, because a new
				' accessory created below leaves VyrobneCislo unset when there is no serial
				' number.
				If String.IsNullOrEmpty(lVyrobneCislo2) Then
					lBezpecnostnePrislusenstvo = lUow.FindObject(Of tBezpecnostnePrislusenstvo)(CriteriaOperator.Parse("Zariadenie.Oid = ? And Nazov = ? And VyrobneCislo IS NULL", lUtzPreh.Oid, lNazov))
				Else
					lBezpecnostnePrislusenstvo = lUow.FindObject(Of tBezpecnostnePrislusenstvo)(CriteriaOperator.Parse("Zariadenie.Oid = ? And Nazov = ? And VyrobneCislo = ?", lUtzPreh.Oid, lNazov, lVyrobneCislo2))
				End If

				If lBezpecnostnePrislusenstvo Is Nothing Then
					lBezpecnostnePrislusenstvo = New tBezpecnostnePrislusenstvo(lUow)
					lBezpecnostnePrislusenstvo.Nazov = lNazov
					If Not String.IsNullOrEmpty(lVyrobneCislo2) Then
						lBezpecnostnePrislusenstvo.VyrobneCislo = lVyrobneCislo2
					End If
					lBezpecnostnePrislusenstvo.SaveAndCommit()
				End If
				lUtzPreh.BezpecnostnePrislusenstva.Add(lBezpecnostnePrislusenstvo)
				lUtzPreh.Save()
			End If
		Next

		' This commits the device saves from both loops. The accessories were already committed
		' one by one.
		lUow.CommitChanges()
		Return True
	End Function



	''' <summary>
	''' For each UTZ device in group K6 or K8, a definition is created only when none of type
	''' "Úradná skúška" exists for it, so a rerun skips devices handled before.
	''' </summary>
	Public Shared Function OpravitTlakoveZariadeniaUTZ(ByVal lAplikaciaData As AplikaciaData) As Boolean
		Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)

		Dim lDefiniciaPrehliadkyUredna As tUtzDefiniciaPrehliadky = Nothing

		For Each lUtzPreh As tUtzZariadenieTlakove In New XPCollectionSun(Of tUtzZariadenieTlakove)(lUow, CriteriaOperator.Parse("SkupinaUtz.SkupinaKod = 'K6' Or SkupinaUtz.SkupinaKod = 'K8'"))
			lDefiniciaPrehliadkyUredna = lUow.FindObject(Of tUtzDefiniciaPrehliadky)(CriteriaOperator.Parse("ZariadenieTlakove = ? And Definicia.DruhPrehliadky.Nazov = ?", lUtzPreh, "Úradná skúška"))
			If lDefiniciaPrehliadkyUredna Is Nothing Then
				GenerujDefiniciePrehliadokPreUradnuSkusku(lUtzPreh, "ZariadenieTlakove", lUtzPreh.SkupinaUtz)
			End If
		Next

		lUow.CommitChanges()

		Return True
	End Function

	Public Shared Sub GenerujDefiniciePrehliadokPreUradnuSkusku(ByVal zariadenieTlakove As tUtzZariadenieTlakove, ByVal zariadenie As String, ByVal SkupinaUtz As tSkupinaUtz)
		Dim lDruhUtz As EnumDruhUTZ = CType(zariadenieTlakove, tZariadenie).DruhUtz
		Dim lDefPreh As tUtzDefiniciaPrehliadky
		Dim lCisDefPreh As tUtzCisDefiniciaPrehliadky

		' Nothing is created unless DruhUtz has a value, a group is given and a catalogue
		' definition matches DruhUtz as text, the group's Oid and the same inspection name. The
		' new definition copies the catalogue Interval and is linked through the member named by
		' the zariadenie argument and through DefiniciePrehliadok.
		If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(lDruhUtz) AndAlso SkupinaUtz IsNot Nothing Then
			lCisDefPreh = zariadenieTlakove.Session.FindObject(Of tUtzCisDefiniciaPrehliadky)(CriteriaOperator.Parse("DruhUtz = ? AND SkupinaUtz.Oid = ? And DruhPrehliadky.Nazov = ?", lDruhUtz.ToString, SkupinaUtz.Oid, "Úradná skúška"))
			If lCisDefPreh IsNot Nothing Then
				lDefPreh = New tUtzDefiniciaPrehliadky(CType(zariadenieTlakove.Session, UnitOfWorkEcoSun))

				lDefPreh.Definicia = lCisDefPreh
				lDefPreh.Interval = lCisDefPreh.Interval
				lDefPreh.SetMemberValue(zariadenie, zariadenieTlakove)
				zariadenieTlakove.DefiniciePrehliadok.Add(lDefPreh)
				lDefPreh.SaveAndCommit()

				'vygeneruje plánovanú prehliadku na základe novo vytvorenej definície prehliadok
				DatoveFunkcieUTZ.PrehliadkaJedna(zariadenieTlakove, Nothing)
			End If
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
			Dim lKonverziaUspesna As Boolean = False

			If OpravitBezpecnostnePrislusenstvo(oAplikaciaData) Then lKonverziaUspesna = True
			' Both steps always run, and each returns True, so the rule succeeds unless one of
			' them throws.
			If OpravitTlakoveZariadeniaUTZ(oAplikaciaData) Then lKonverziaUspesna = True '14.5.2021

			Return lKonverziaUspesna
		End Function

	End Class

End Class
