' Declares the MailyNeplaticom class, which holds no members.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Class MailyNeplaticom

End Class
End Namespace
