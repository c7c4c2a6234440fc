' Runs Inicializacia.DataVytvor only when lenRocne is eRocneKonverzie.Ano; any other value returns
' without creating data.
Imports ObneDor.Fw.Data

Public Class InicializaciaESC

  Public Shared Sub VytvorData(ByVal lAplikaciaData As AplikaciaData, ByVal lenRocne As eRocneKonverzie)

    If Not lenRocne = eRocneKonverzie.Ano Then Exit Sub

    Inicializacia.DataVytvor(lAplikaciaData)

  End Sub

End Class
