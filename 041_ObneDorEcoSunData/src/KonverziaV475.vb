' Copies each bank account's old value, read by member name IbanCisloUctu, into its IBAN property.
' The single rule registered at initialisation calls the shared PrepisHodnotuIBAN with its
' application data and returns that result.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' Konverzia: Prevod z osobitného pom. poľa s hodnotou IBAN do poľa IBAN
''' </summary>
Public Class KonverziaV475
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

	Public Shared Function PrepisHodnotuIBAN(ByVal lAplikaciaData As AplikaciaData) As Boolean
		Dim lKonverziaUspesna As Boolean = False
		Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)
		Dim lVal As Object

		' Every tBankovyUcet is read through a new unit of work of the type configured in
		' SpolocneAppData.TypUow, and each changed account is saved and committed on its own.
		For Each lBankovyUcet As tBankovyUcet In New XPCollectionSun(Of tBankovyUcet)(lUow, True)
			lVal = lBankovyUcet.GetMemberValue("IbanCisloUctu")
			' A non-null old value is copied only when IBAN is null or empty, so a filled IBAN is
			' never overwritten and a second run finds nothing more to change.
			If lVal IsNot Nothing AndAlso String.IsNullOrEmpty(lBankovyUcet.IBAN) Then
				lBankovyUcet.IBAN = CType(lVal, String)
				lBankovyUcet.SaveAndCommit()
			End If
			' Success is set for every account visited, whether copied or not, so the result is
			' False only when there are no bank accounts at all.
			lKonverziaUspesna = True
		Next

		Return lKonverziaUspesna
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

			If PrepisHodnotuIBAN(oAplikaciaData) Then lKonverziaUspesna = True

			Return lKonverziaUspesna
		End Function

	End Class

End Class
