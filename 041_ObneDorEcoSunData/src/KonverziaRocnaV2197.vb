' Conversion rule that copies ZakazkyNaPolozkach into ZakazkyNaPolozkachN on every row of
' tNastaveniaOasisGlobal, with the SQL chosen per database engine.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2197
	Inherits KonverzBase

	Sub New(ByVal lAplikaciaData As AplikaciaData)
		MyBase.New(lAplikaciaData)
	End Sub

	Public Overrides Sub InicializaciaPravidiel()
		MyBase.InicializaciaPravidiel()
		' Adding only when the list is empty keeps the rule from being registered twice.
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
			Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
				Select Case uow.SQLEngineType
					Case eSQLEngineType.SqlNative
						' The table has no year suffix and the update has no WHERE clause, so
						' every row is overwritten on each run; the PostgreNative form only adds
						' identifier quoting.
						uow.ExecuteNonQuery("Update tNastaveniaOasisGlobal set ZakazkyNaPolozkachN = ZakazkyNaPolozkach")
					Case eSQLEngineType.SqlOledb
						uow.ExecuteNonQuery("Update tNastaveniaOasisGlobal set ZakazkyNaPolozkachN = ZakazkyNaPolozkach")
					Case eSQLEngineType.PostgreNative
						uow.ExecuteNonQuery("Update ""tNastaveniaOasisGlobal"" set ""ZakazkyNaPolozkachN"" = ""ZakazkyNaPolozkach""")
				End Select
			End Using
			' An engine that is not listed runs no statement, yet the rule still reports success.
			Return True
		End Function
	End Class
End Class
