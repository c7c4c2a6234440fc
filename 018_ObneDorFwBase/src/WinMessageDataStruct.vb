''' <summary>
''' Mirrors the Win32 COPYDATASTRUCT layout: a tag, a byte count and a data pointer.
''' </summary>
Public Structure WinMessageDataStruct
    Dim dwData As Integer
    Dim cbData As Integer
    Dim lpData As System.IntPtr
End Structure
