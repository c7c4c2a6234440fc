' Finds the handle of a visible, titled top-level window whose title contains the given text.
' NajdiOkno first rebuilds the shared list lstTitles through GetDesktopWindowsTitles, where
' Windows calls EnumWindowsProc once for each top-level window on the current desktop (a zero
' desktop handle). Only after that enumeration returns does NajdiOkno scan the list, comparing
' case-insensitively by upper-casing both sides.
Imports System.Runtime.InteropServices
Imports System.Text

   
Public Class EnumerateOpenedWindows
	Private Delegate Function EnumDelegate(hWnd As IntPtr, lParam As Integer) As Boolean

	<DllImport("user32.dll", EntryPoint:="EnumDesktopWindows", CharSet:=CharSet.Auto, SetLastError:=True)>
	Private Shared Function EnumDesktopWindows(hDesktop As IntPtr, lpEnumCallbackFunction As EnumDelegate, lParam As IntPtr) As Boolean
	End Function
	

	Private Const MAXTITLE As Integer = 255
	<DllImport("user32.dll", EntryPoint:="GetWindowText", CharSet:=CharSet.Auto, SetLastError:=True)>
	Private Shared Function _GetWindowText(hWnd As IntPtr, lpWindowText As StringBuilder, nMaxCount As Integer) As Integer
	End Function

	<DllImport("user32.dll", EntryPoint:="IsWindowVisible")>
	Private Shared Function IsWindowVisible(hWnd As IntPtr) As <MarshalAs(UnmanagedType.Bool)> Boolean
	End Function

	''' <summary>
	''' Pairs a window title with its handle so a match on the title can return the handle.
	''' </summary>
	Private Class oknoNazHvnd
		Public Nazov As String
		Public Hvnd As IntPtr
		Public Sub New(lnazov As String, lhvnd As IntPtr)
			Nazov = lnazov
			Hvnd = lhvnd
		End Sub
	End Class
	''' <summary>
	''' Holds only the results of the most recent enumeration; each search replaces it.
	''' </summary>
	Private lstTitles As List(Of oknoNazHvnd)
	Private Function EnumWindowsProc(hWnd As IntPtr, lParam As Integer) As Boolean
		' Get the window title.
		Dim title As String = GetWindowText(hWnd)

		' If the window has a title and is visible, add it to the list.
		If title <> String.Empty And IsWindowVisible(hWnd) Then
			' A window is kept only when its title is non-empty and it is visible.
			lstTitles.Add(New oknoNazHvnd(title, hWnd))
		End If

		' Tell EnumDesktopWindows to continue.
		Return True
	End Function

	Private Function GetWindowText(hWnd As IntPtr) As String
		Dim sb As New StringBuilder(MAXTITLE)
		' The API returns the number of characters copied, or 0 when there is no title or the call
		' fails.
		Dim length As Integer = _GetWindowText(hWnd, sb, sb.Capacity + 1)
		' Trimming the builder to that count gives exactly the title, or an empty string that
		' EnumWindowsProc then skips.
		sb.Length = length
		Return sb.ToString()
	End Function

	Private Function GetDesktopWindowsTitles() As Boolean
		' Reinitialize the titles list.
		lstTitles = New List(Of oknoNazHvnd)()

		' Create the callback delegate.
		Dim callback As New EnumDelegate(AddressOf EnumWindowsProc)

		' Enumerate the windows.
		Dim success = EnumDesktopWindows(IntPtr.Zero, callback, IntPtr.Zero)
		' The last error is read right after the failed call, which SetLastError on the import
		' makes possible.
		If success Then
			Return True
		Else
			Dim err As Integer = Marshal.GetLastWin32Error()
			Dim message = String.Format("EnumDesktopWindows failed with code {0}.", err)
			Throw New Exception(message)
		End If
	End Function

	Public Function NajdiOkno(AkyNazov As String) As IntPtr
		GetDesktopWindowsTitles()
		' The first match in enumeration order wins; e.g. searching "edit" matches "Report -
		' Editor" because both sides become upper case.
		For Each okno In lstTitles
			If okno.Nazov.ToUpper.Contains(AkyNazov.ToUpper) Then Return okno.Hvnd
		Next
		' Nothing for a structure yields IntPtr.Zero, the value a caller gets when no window
		' matches.
		Return Nothing
	End Function
End Class
