' Fills a checked toolbar list with suppliers and raises DodavateliaChanged each time the criteria
' are set again. NaplnZoznam first lets the base class fill its list. It then adds a fixed "no
' supplier" entry and one entry for each organization found.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyberDodavatelovKomisPredajHelper
	Inherits ToolbarCheckedComboHelper

	Public Event DodavateliaChanged()

	Protected Overrides Property PrazdnyText As String

	Public ReadOnly Property OrganizaciaColumnName As String
		Get
			Return "Dodavatel.Oid"
		End Get
	End Property
	Private zoznamOrganizacii As List(Of String)

	Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
		MyBase.New(lPanel, lBarEditItemVyber)
		PrazdnyText = "Všetci dodávatelia"
	End Sub

	Public Overrides Sub NastavCriteria()
		MyBase.NastavCriteria()
		RaiseEvent DodavateliaChanged()
	End Sub

	Public Overrides Sub NaplnZoznam()
		MyBase.NaplnZoznam()

		' The query reads consignment cards through the panel's unit of work. It keeps each
		' distinct organization of a catalog's main supplier and sorts them by organization name.
		Dim XPQuery As New XPQuery(Of tKartaKomis)(panel.Uow)

		Dim queryDodavatelia = From k In XPQuery
									 Where k.Katalog.HlavnyDodavatel IsNot Nothing
									   Order By k.Katalog.HlavnyDodavatel.Organizacia.Nazov
									Select k.Katalog.HlavnyDodavatel.Organizacia Distinct

		' This entry comes first and has a Nothing Tag. Supplier entries carry their Oid in Tag
		' instead.
		Dim item As New CheckedListBoxItem With {.Value = "Bez dodávateľa", .Tag = Nothing}
		Zoznam.Add(item)

		For Each lDodavatelov As tOrganizacia In queryDodavatelia.ToList
			' Skips a main supplier that has no organization.
			If lDodavatelov IsNot Nothing Then
				item = New CheckedListBoxItem With {.Value = lDodavatelov.Nazov, .Tag = lDodavatelov.Oid}
				Zoznam.Add(item)
			End If
		Next
	End Sub

End Class
End Namespace
