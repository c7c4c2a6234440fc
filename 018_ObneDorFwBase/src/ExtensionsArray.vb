Imports System.Runtime.CompilerServices

   
Public Module ExtensionsArray

	''' <summary>
	''' Pridanie prvku do existujicho pola
	''' </summary>
	''' <typeparam name="T">Generics</typeparam>
	''' <param name="arr">Pole do ktoreho pridavame prvok nakopirujeme to tam</param>
	''' <param name="item">Prvok ktory chceme pridat</param>
	<Extension>
	Public Sub Add(Of T)(ByRef arr() As T, item As T)

		' Array.Resize allocates a new array, so arr must be ByRef; other references to the
		' old array do not see the new item.
		If arr Is Nothing = False Then
			Array.Resize(arr, arr.Length + 1)
			arr(arr.Length - 1) = item
		Else
			ReDim arr(0)
			arr(0) = item
		End If
	End Sub

	''' <summary>
	''' items must not be Nothing, because its Length is read unconditionally.
	''' </summary>
	<Extension>
	Public Sub AddRange(Of T)(ByRef arr() As T, items() As T)
		' povodna dlzka pola
		Dim lx As Integer = If(arr Is Nothing, 0, arr.Length)
		' nova dlzka pola
		Dim x As Integer = lx + items.Length

		If arr Is Nothing = False Then
			' rozsirime pole o dlzku pridaveho pola
			Array.Resize(arr, x)
			' pole naplnime novymi prvkami
			For i As Integer = lx To x - 1
				arr(i) = items(i - lx)
			Next
		Else
			' toto je atypicky pripad, lebo nepracujeme s existujucim polom
			ReDim arr(items.Length)
			' With no existing array, arr becomes the same instance as items, so later changes
			' to one show in the other.
			arr = items
		End If


	End Sub

End Module
