Namespace EcoSun.Win.Pam
Partial Class EditRZD2024
	Inherits ObneDor.Fw.Win._frmEditDetail

End Class
End Namespace
