' A report-visible, non-persistent holder of one Organizacia's name and ICO with a list of
' Predfaktura rows. It has no logic, and Predfaktury stays Nothing until a list is assigned.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.TypTabulkyAttribute()> <ObneDor.Fw.Data.AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.eVysledky_Uhrady)> <ObneDor.Fw.Data.NazovTabulkyAttribute("Súpis nevysporiadaných úhrad", "Súpis nevysporiadaných úhrad")> <DevExpress.Xpo.NonPersistentAttribute> <ObneDor.Fw.Data.VisibleForReportAttribute()>
Public Class tTlacakSupisNevysporiadanychUhrad
	Inherits XpoEcoSun

	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	Public Property OrganizaciaNazov() As String
	Public Property OrganizaciaICO() As String

	Public Property Predfaktury() As List(Of tTlacakSupisNevysporiadanychUhrad_Predfaktura)

	Public Overrides ReadOnly Property LogString() As String
		Get
			Return String.Empty
		End Get
	End Property

End Class
