''' <summary>
''' Extends base data initialization by calling InicializaciaEsw.VytvorData with the same arguments
''' right after MyBase.InitData.
''' </summary>
Public Class MostikDataEswDll
  Inherits MostikDataEsw

  Public Overrides Sub InitData(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, lenRocne As ObneDor.Fw.Data.eRocneKonverzie)
    MyBase.InitData(lAplikaciaData, lenRocne)
    'Misto pro inicializaci DLL modulu
    InicializaciaEsw.VytvorData(lAplikaciaData, lenRocne)
  End Sub

End Class
