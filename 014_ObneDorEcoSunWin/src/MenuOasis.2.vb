' Declares one event-bound DevExpress bar button on this MenuMain-derived menu.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win

Partial Public Class MenuOasis
	Inherits ObneDor.Fw.Win.MenuMain

	''' <summary>
	''' WithEvents lets methods with Handles clauses subscribe to its events.
	''' </summary>
	Public WithEvents BarOASISVstupyDokladyVydajOdbytDL As DevExpress.XtraBars.BarButtonItem

End Class
