' Rewrites the read, write and delete rights of each tZariadenie, and of its tPrehliadka and
' tUtzPrehliadka inspections, to one group list. The device qualifies when its Prevadzka's
' IdPrevadzky matches a user group's CisloSkupiny. The recursive NacitajNadriadeneSkupiny collects
' that group's chain into the shared NadriadeneSkupiny field, which OpravitPristupovePrava clears
' before each device. The registered rule does this work only when SpolocneAppData.OBVAFEN is set.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' Konverzia práv zamestnanca na právo prezerania záznamov v rámci centra
''' </summary>
Public Class KonverziaV830
	Inherits KonverzBase

	''' <summary>
	''' This semicolon-separated accumulator is shared by all calls. It is emptied per device and
	''' appended to by NacitajNadriadeneSkupiny.
	''' </summary>
	Public Shared NadriadeneSkupiny As String = String.Empty

	Public Sub New(ByVal lAplikaciaData As AplikaciaData)
		MyBase.New(lAplikaciaData)
	End Sub

	Public Overrides Sub InicializaciaPravidiel()
		MyBase.InicializaciaPravidiel()
		If Pravidla.Count = 0 Then
			PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
		End If
	End Sub

	Public Shared Function OpravitPristupovePrava(ByVal lAplikaciaData As AplikaciaData) As Boolean
		Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)
		Dim lPrevadzka As tPrevadzka
		Dim lIdPrevadzky As String

		'Doplnenie práv pre užívateľskú skupinu "Zamestnanci s právom prezerania záznamov"
		Dim lPZZ As tUzivatelSkupina = lUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Zamestnanci s právom prezerania záznamov"))
		Dim lSkupina As tUzivatelSkupina
		Dim lUserSkupiny As String
		For Each lZariadenie As tZariadenie In New XPCollectionSun(Of tZariadenie)(lUow, CriteriaOperator.Parse("Prevadzka IS NOT NULL"))
			If lZariadenie.Prevadzka IsNot Nothing AndAlso Not String.IsNullOrEmpty(lZariadenie.Prevadzka.IdPrevadzky) Then
				lPrevadzka = lZariadenie.Prevadzka
				lIdPrevadzky = lPrevadzka.IdPrevadzky
				lSkupina = Nothing
				lUserSkupiny = String.Empty
				NadriadeneSkupiny = String.Empty
				If Not String.IsNullOrEmpty(lIdPrevadzky) Then
					lSkupina = lUow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("CisloSkupiny = ?", lIdPrevadzky))
					If lSkupina IsNot Nothing Then
						If lSkupina.NadSkupina IsNot Nothing Then
							NacitajNadriadeneSkupiny(lSkupina)
							lUserSkupiny = NadriadeneSkupiny
						End If
						' Take a group with Id "A" and parent "B". The list becomes "A;B;"
						' followed by the Id of the group "Zamestnanci s právom prezerania
						' záznamov". A group without a parent gives only ";" and that Id, because
						' the chain is read only when NadSkupina is set. That group must exist for
						' lPZZ.Id to be read.
						lUserSkupiny &= ";" & lPZZ.Id
						lZariadenie.iPravaRead = lUserSkupiny
						lZariadenie.iPravaWrite = lUserSkupiny
						lZariadenie.iPravaDelete = lUserSkupiny
						lZariadenie.Save()

						For Each lPreh As tPrehliadka In lZariadenie.PrehliadkyZariadenia
							lPreh.iPravaRead = lUserSkupiny
							lPreh.iPravaWrite = lUserSkupiny
							lPreh.iPravaDelete = lUserSkupiny
							lPreh.Save()
						Next

						For Each lUtzPreh As tUtzPrehliadka In lZariadenie.UtzPrehliadkyZariadenia
							lUtzPreh.iPravaRead = lUserSkupiny
							lUtzPreh.iPravaWrite = lUserSkupiny
							lUtzPreh.iPravaDelete = lUserSkupiny
							lUtzPreh.Save()
						Next

					End If
				End If
			End If
		Next

		' All device and inspection saves are committed together here.
		lUow.CommitChanges()
		Return True
	End Function

	''' <summary>
	''' Appends the group's Id and then recurses into its NadSkupina. The walk stops at Nothing, at
	''' an empty Id, or at an Id the substring check already finds in the list, which also ends
	''' cycles. The walk also stops for "1" when "12" is already listed.
	''' </summary>
	Public Shared Sub NacitajNadriadeneSkupiny(ByVal ltUzivatelSkupina As tUzivatelBase)
		If ltUzivatelSkupina IsNot Nothing Then
			Dim lIdNadSkupiny As String = ltUzivatelSkupina.Id
			If Not String.IsNullOrEmpty(lIdNadSkupiny) Then
				If Not NadriadeneSkupiny.Contains(lIdNadSkupiny) Then
					NadriadeneSkupiny += IIf(Not String.IsNullOrEmpty(NadriadeneSkupiny), ";", String.Empty).ToString + lIdNadSkupiny
					NacitajNadriadeneSkupiny(ltUzivatelSkupina.NadSkupina)
				Else
					Exit Sub
				End If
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

			' Without OBVAFEN the rule reports success and changes nothing.
			If Not CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.OBVAFEN Then Return True

			If OpravitPristupovePrava(oAplikaciaData) Then lKonverziaUspesna = True

			Return lKonverziaUspesna
		End Function

	End Class

End Class
