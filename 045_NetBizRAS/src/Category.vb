''' <summary>
''' Plain data holder for one category: its identity, an optional parent link, code, name, pictures
''' and display style.
''' </summary>
Public NotInheritable Class Category

	'Povinné polia
	Public Property CategoryId As Guid
	Public Property ParentId As Guid?
	Public Property CategoryCode As String
	Public Property Name As String
	Public Property Pictures As IReadOnlyList(Of Picture) = New List(Of Picture)
	Public Property DisplayStyle As CategoryDisplayStyle


End Class
