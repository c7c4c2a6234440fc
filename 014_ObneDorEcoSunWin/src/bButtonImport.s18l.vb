Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ImportVfp

' Written from its callers (002's ImportWinOASIS.InitButtons): Init/InitRocna that take the import
' code as the named argument ButtonFolder (the code the button hands to its import handler, e.g.
' 1 = warehouses, 4 = cards, 200 = VE documents) and no helper; they do what the six-argument
' Init/InitRocna do.
Partial Public Class bButtonImport

	Public Sub Init(ByVal lPoradie As Decimal, ByVal kod As String, ByVal luow As UnitOfWorkEcoSun, funkcia As DlgRunImport, Optional ButtonFolder As Integer = 0)
		Init(lPoradie, kod, luow, funkcia, ButtonFolder, Nothing)
	End Sub

	Public Sub InitRocna(ByVal lPoradie As Decimal, ByVal kod As String, ByVal luow As UnitOfWorkEcoSun, funkcia As DlgRunImport, Optional ButtonFolder As Integer = 0)
		InitRocna(lPoradie, kod, luow, funkcia, ButtonFolder, Nothing)
	End Sub

End Class
