''' <summary>
''' Settings type that holds a single integer counter, Pocitadlo.
''' </summary>
Public Class NastaveniaTlacQRPocitadlo
	Inherits ObneDor.Fw.Base.Nastavenia

	Public Property Pocitadlo As Integer

End Class
