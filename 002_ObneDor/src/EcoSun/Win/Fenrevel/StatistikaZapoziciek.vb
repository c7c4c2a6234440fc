' Keeps a module-private, immutable record holding Datum, KatalogOid, VydajDni and Cena. Also
' declares IPridajDoStatistiky, whose one method takes a tZapozickyVyuzitelnost.
Namespace EcoSun.Win.Fenrevel
	Friend Module StatistikaZapoziciek

		''' <summary>
		''' Nested as Private, so only this module's code can create it. All four read-only values
		''' are fixed once in the constructor.
		''' </summary>
		Private Class Data

			Public Sub New(ByVal datum As Date, ByVal katalogOid As System.Guid, ByVal vydajDni As Decimal, ByVal cena As Decimal)
				Me.Cena = cena
				Me.Datum = datum
				Me.KatalogOid = katalogOid
				Me.VydajDni = vydajDni
			End Sub

			ReadOnly Property Datum As Date
			ReadOnly Property KatalogOid As Guid
			ReadOnly Property VydajDni As Decimal
			ReadOnly Property Cena As Decimal

		End Class


	End Module

	Friend Interface IPridajDoStatistiky
		Sub Pridaj(ByVal zapozickyVyuzitelnost As ObneDor.EcoSun.Data.Fenrevel.tZapozickyVyuzitelnost)
	End Interface

End Namespace
