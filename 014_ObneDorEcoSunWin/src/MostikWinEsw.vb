' Derives from the base window class, sets the application type to esw, and adds two overridable
' hooks that do nothing here.
Imports ObneDor.Fw.Base

Public Class MostikWinEsw
	Inherits Fw.Win.MostikWin

	Public Sub New()
		' The inherited type field is set in the constructor, before any caller can use the
		' instance.
		[typ] = eAplikaciaTyp.esw
	End Sub

	Public Overridable Sub OtvorDemoDownload(ByVal laplikaciwin As Fw.Win.AplikaciaWin)
	End Sub

	Public Overridable Sub OtvorGridLicencieOrganizacie(ByVal laplikaciwin As Fw.Win.AplikaciaWin, ByVal OrgOid As Guid)
	End Sub

End Class
