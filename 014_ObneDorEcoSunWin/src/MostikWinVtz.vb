Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class MostikWinVtz
	Inherits Fw.Win.MostikWin

	Public Sub New()
		MyBase.New()
		' Marks the running application as the VTZ variant.
		typ = eAplikaciaTyp.EcosunVtz
	End Sub

End Class
