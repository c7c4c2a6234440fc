' Extension guards that throw ArgumentNullException or ArgumentException, carrying the caller's
' parameter name, when an argument is null, empty or whitespace.
Imports System.Runtime.CompilerServices

Public Module ExtensionGuardClauses

	<Extension>
	Public Sub ThrowIfNull(ByVal argument As Object, ByVal paramName As String)
		If argument Is Nothing Then Throw New ArgumentNullException(paramName)
	End Sub

	<Extension>
	Public Sub ThrowIfNullOrEmpty(ByVal argument As String, ByVal paramName As String)
		' A null string gives ArgumentException here, not ArgumentNullException as ThrowIfNull
		' would.
		If String.IsNullOrEmpty(argument) Then Throw New ArgumentException("Hodnota nemôže byť prázdna.", paramName)
	End Sub

	<Extension>
	Public Sub ThrowIfNullOrWhiteSpace(ByVal argument As String, ByVal paramName As String)
		If String.IsNullOrWhiteSpace(argument) Then Throw New ArgumentException("Hodnota nemôže byť prázdna ani obsahovať iba medzery.", paramName)
	End Sub

	<Extension>
	Public Sub ThrowIfNullOrEmpty(Of T)(ByVal argument As IEnumerable(Of T), ByVal paramName As String)
		' Null is tested first, so a null collection reports ArgumentNullException rather than the
		' emptiness message.
		If argument Is Nothing Then Throw New ArgumentNullException(paramName)
		' Any() begins enumerating and stops after the first element.
		If Not argument.Any() Then Throw New ArgumentException("Kolekcia musí obsahovať aspoň jeden prvok.", paramName)
	End Sub

End Module
