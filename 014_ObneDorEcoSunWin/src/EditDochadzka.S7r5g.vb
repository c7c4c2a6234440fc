Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

' Written from its callers in EditDochadzka.vb (lookup list, proposed arrival/departure): the list of interruptions,
' each one once per kind, arrival with its KodPrichod and departure with its KodOdchod.
Partial Public Class EditDochadzka

	Private Function DajPrerusenia() As List(Of Prerusenie)
		Dim zoznam As New List(Of Prerusenie)
		For Each p As tDochadzkaPrerusenie In New XPCollection(Of tDochadzkaPrerusenie)(EditUnitOfWork)
			zoznam.Add(New Prerusenie With {.Prerusenie = p, .Druh = eDochadzkaDruh.Príchod, .Kod = p.KodPrichod})
			zoznam.Add(New Prerusenie With {.Prerusenie = p, .Druh = eDochadzkaDruh.Odchod, .Kod = p.KodOdchod})
		Next
		Return zoznam.OrderBy(Function(p) p.Kod).ToList()
	End Function

End Class
