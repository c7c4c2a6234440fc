' Declares the OknoImportEvvolia class with no members, so its instances hold no state or
' behavior.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class OknoImportEvvolia

End Class
End Namespace
