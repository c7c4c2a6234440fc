' Declares a public class that has no members, fields or behavior.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class TechParamTlakoveUTZ
End Class
End Namespace
