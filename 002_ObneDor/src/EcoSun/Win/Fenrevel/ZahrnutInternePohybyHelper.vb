' Passes the state of a toolbar check box on through ZahrnutInternePohybyChanged, after the base
' class has applied the criteria.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ZahrnutInternePohybyHelper
	Inherits ToolbarCheckEditHelper

	Public Event ZahrnutInternePohybyChanged(lZahrnutIP As Boolean)

	Private _zahrnutIP As Boolean

	Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
		MyBase.New(lPanel, lBarEditItemVyber)
	End Sub

	Public Overrides Sub NastavCriteria(check As Boolean)
		MyBase.NastavCriteria(check)

		If check Then
			_zahrnutIP = True
		Else
			_zahrnutIP = False
		End If

		RaiseEvent ZahrnutInternePohybyChanged(_zahrnutIP)
	End Sub

End Class
End Namespace
