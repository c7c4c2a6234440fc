Imports ObneDor.Fw.Data

Public Class InicializaciaOasis

	''' <summary>
	''' The permission list is skipped for year-only conversions, but the code lists are imported
	''' either way.
	''' </summary>
	Public Shared Sub VytvorData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
		If lenRocne <> eRocneKonverzie.RocneKonverzie Then
			OasisOpravnenia.VytvorCiselnikOpravneni(lAplikaciaData)
		End If

		DatoveFunkcieOasis.ImportCiselnikovOasis(lAplikaciaData, lenRocne)
	End Sub
End Class

Public Class OasisOpravnenia

	Public Shared Sub VytvorCiselnikOpravneni(lAplikaciaData As AplikaciaData)

	End Sub
End Class
