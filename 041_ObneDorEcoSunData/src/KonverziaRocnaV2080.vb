' Yearly conversion that sets null TypZlavy values to 0 in the current year's tTovarOdberatelZlava
' table, using one statement per database engine.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2080
	Inherits KonverzBase

	Sub New(ByVal lAplikaciaData As AplikaciaData)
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

		Sub New(ByVal lAplikaciaData As AplikaciaData)
			MyBase.New(lAplikaciaData)
			MyBase.Druh = eDruhKonverzie.Rocna
			Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia() As Boolean
			Return True
		End Function

		Public Overrides Function Konvertuj() As Boolean
			' The application year is appended to the table name, so only that year's table is
			' changed.
			Dim rok As String = oAplikaciaData.ROT.AppRok.Rok
			Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
				Select Case uow.SQLEngineType
					Case eSQLEngineType.SqlNative
						' Both SQL engines use the same statement, while the PostgreNative form
						' quotes identifiers so their mixed case is kept. Rows that already have a
						' value are left alone, so a rerun changes nothing.
						uow.ExecuteNonQuery($"Update tTovarOdberatelZlava_{rok} set TypZlavy = 0 Where TypZlavy Is Null")
					Case eSQLEngineType.SqlOledb
						uow.ExecuteNonQuery($"Update tTovarOdberatelZlava_{rok} set TypZlavy = 0 Where TypZlavy Is Null")
					Case eSQLEngineType.PostgreNative
						uow.ExecuteNonQuery($"Update ""tTovarOdberatelZlava_{rok}"" set ""TypZlavy"" = 0 where ""TypZlavy"" Is Null")
				End Select
			End Using
			Return True
		End Function
	End Class

End Class
