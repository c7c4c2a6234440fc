Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices

   
Public Module ExtensionFileInfo

	''' <summary>
	''' Vráti názov súboru bez prípony
	''' </summary>
	<Extension>
	Public Function NazovBezPripony(pSubor As FileInfo) As String
		' A missing FileInfo gives an empty string instead of an exception.
		If pSubor Is Nothing Then Return String.Empty
		Return Path.GetFileNameWithoutExtension(pSubor.FullName)
	End Function

	''' <summary>
	''' Vráti názov súboru spolu s príponou
	''' </summary>
	<Extension>
	Public Function NazovPlusPripona(pSubor As FileInfo) As String
		If pSubor Is Nothing Then Return String.Empty
		Return Path.GetFileName(pSubor.FullName)
	End Function

	''' <summary>
	''' Vráti názov prípony súboru bez bodky!
	''' </summary>
	<Extension>
	Public Function LenPripona(pSubor As FileInfo) As String
		If pSubor Is Nothing Then Return String.Empty
		' Only the last extension is kept: "report.tar.gz" gives "gz", and a file without an
		' extension gives an empty string.
		Return Path.GetExtension(pSubor.FullName).Trim("."c)
	End Function

	''' <summary>
	''' Vráti cestu k súboru (z FullName) bez názvu súboru
	''' </summary>
	<Extension>
	Public Function CestaBezNazvu(pSubor As FileInfo) As String
		If pSubor Is Nothing Then Return String.Empty
		Return Retazce.AddBs(pSubor.DirectoryName)
	End Function

	''' <summary>
	''' Vráti true v prípade, že súbor je otvorený.
	''' </summary>
	<Extension>
	Public Function JeSuborOtvoreny(pSubor As FileInfo) As Boolean
		Dim stream As FileStream = Nothing

		Try
			' Exclusive access fails while any other handle is open; the stream is closed at
			' once, so the answer is only a snapshot.
			stream = File.Open(pSubor.FullName, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
			stream.Close()
		Catch ex As Exception
			' This file is still being written to.
			If TypeOf ex Is IOException Then
				' The low 16 bits of the HRESULT carry the Win32 error code.
				Dim errorCode As Integer = Marshal.GetHRForException(ex) And &HFFFF
				If errorCode = 32 OrElse errorCode = 33 Then Return True
			End If
		End Try
		' Any other failure, including a missing file or a null pSubor, also returns False.
		Return False
	End Function

End Module
