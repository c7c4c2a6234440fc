Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class MostikWinVtz
	Inherits Fw.Win.MostikWin

	Public Sub New()
		MyBase.New()
		' Marks the running application as the VTZ variant.
		typ = eAplikaciaTyp.EcosunVtz
	End Sub

	' Registers the VTZ/UTZ edit forms; the module's bridge (035 MostikWinVtzDll) overrides it.
	Public Overridable Overloads Sub InicializujEditForm(lAplikaciaData As Fw.Data.AplikaciaData)
	End Sub

End Class
