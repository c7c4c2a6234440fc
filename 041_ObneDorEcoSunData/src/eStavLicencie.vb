''' <summary>
''' The square brackets have no effect on the names. Dočasná = 9 leaves a gap after 1. Neaktívna = 0
''' is the default.
''' </summary>
Public Enum eStavLicencie
	[Neaktívna] = 0
	[Aktívna] = 1
	[Dočasná] = 9
	' Names the Esw licence list (027 uPanelGridLicencieOrganizacie) gives the states: a licence with a valid
	' activation (the active one) and a licence known only from an activation request.
	<Global.System.ComponentModel.Browsable(False)> platna = [Aktívna]
	ziadost = 10
End Enum
