' Fills a toolbar combo with certificate kinds read through the panel's unit of work, then turns
' the chosen entry into a grid filter. NaplnZoznam first adds a catch-all entry keyed by
' Guid.Empty, then one entry per distinct named kind, sorted by name. In the ESW application,
' kinds flagged as containing personal data are skipped. NastavCriteria later matches the selected
' key against DruhOsvedcenia.Oid.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars

Public Class VyberDruhOsvedceniaHelper
	Inherits ToolbarComboHelper

	Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
		MyBase.New(lPanel, lBarEditItemVyber)
	End Sub

	Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
		MyBase.NastavCriteria(lToolbarComboItem)
		' The base call runs first, and then CriteriaVyber is replaced with a parameterized match
		' on the item's key.
		CriteriaVyber = CriteriaOperator.Parse("DruhOsvedcenia.Oid = ?", lToolbarComboItem.Kluc)
	End Sub

	Public Function GetQuery(Of T)() As DevExpress.Xpo.XPQuery(Of T)
		Return DataSpolFun.GetQuery(Of T)(Panel.Uow)
	End Function

	Public Overrides Sub NaplnZoznam()
		MyBase.NaplnZoznam()

		Dim lItem As DruhOsvedceniaItem

		Dim lOsvedcenia = From o In GetQuery(Of ObneDor.EcoSun.Data.tDruhOsvedcenia)()
		   Where Not String.IsNullOrEmpty(o.Nazov)

		' Grouping by Oid, name and flag collapses duplicate rows, so each Oid reaches Zoznam.Add
		' once.
		Dim osva = From os In lOsvedcenia
			Group By os.Oid, os.Nazov, os.ObsahujeOsobneUdaje Into osv = Group
			Order By Nazov
			Select New DruhOsvedceniaItem With {.Kluc = Oid,
			                                    .Nazov = Nazov,
			                                    .OsobneUdaje = ObsahujeOsobneUdaje}

		lItem = New DruhOsvedceniaItem

		If Panel.Uow.AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.ESW Then
			lItem.Nazov = "Všetky osvedčenia pre VTZ"
		Else
			lItem.Nazov = "Všetky druhy osvedčení"
		End If

		' Guid.Empty keys the leading catch-all entry.
		lItem.Kluc = Guid.Empty
		Zoznam.Add(lItem.Kluc, lItem)


		For Each o In osva.ToList()
			lItem = New DruhOsvedceniaItem
			lItem.Nazov = o.Nazov
			lItem.Kluc = o.Kluc

			If Panel.Uow.AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.ESW Then
				' VTZ
				If Not o.OsobneUdaje Then
					Zoznam.Add(lItem.Kluc, lItem)
				End If
			Else
				Zoznam.Add(lItem.Kluc, lItem)
			End If
		Next
	End Sub

	Private Class DruhOsvedceniaItem
		Inherits ToolbarComboItem

		Public Nazov As String = String.Empty

		Public OsobneUdaje As Boolean = False
		Public Overrides Function ToString() As String
			Return Nazov
		End Function
	End Class

End Class
