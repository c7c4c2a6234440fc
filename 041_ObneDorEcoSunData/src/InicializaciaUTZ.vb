' Entry point that builds the UTZ code lists for a conversion mode.
Imports ObneDor.Fw.Data

Public Class InicializaciaUTZ

	Public Shared Sub VytvorData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
		DatoveFunkcieUTZ.ImportCiselnikovUTZ(lAplikaciaData, lenRocne)
	End Sub
End Class
