Imports System.Runtime.CompilerServices

' Written from its caller (014 PanelChecklist: a position read from a split checklist string that can be shorter
' than expected): whether an index lies inside an array.
Partial Public Module ExtensionsArray

	''' <summary>
	''' True, keď pole nie je Nothing a index je od 0 po Length - 1.
	''' </summary>
	<Extension>
	Public Function IsValidIndex(Of T)(arr() As T, index As Integer) As Boolean
		Return arr IsNot Nothing AndAlso index >= 0 AndAlso index < arr.Length
	End Function

End Module
