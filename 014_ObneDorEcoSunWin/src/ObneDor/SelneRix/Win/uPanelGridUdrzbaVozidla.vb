' Declares uPanelGridUdrzbaVozidla with no members of its own here.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class uPanelGridUdrzbaVozidla

End Class
End Namespace
