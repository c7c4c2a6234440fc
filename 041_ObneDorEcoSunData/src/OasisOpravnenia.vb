Imports ObneDor.Fw.Base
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
		' The trade module's access rights its menu asks for (issued and received invoices, receivables, payables).
		Dim lUow As New UnitOfWorkEcoSun(lAplikaciaData)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Fenrevel, "PristupFV", "Prístup k vystaveným faktúram", "FENREVEL", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Fenrevel, "PristupPohladavky", "Prístup k pohľadávkam", "FENREVEL", ePristup.Povolené)
		Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Fenrevel, "PristupZavazky", "Prístup k záväzkom", "FENREVEL", ePristup.Povolené)
		lUow.CommitChanges()
	End Sub
End Class
