''' <summary>
''' Read, write and delete rights of an object, held as strings.
''' </summary>
Public Interface iOpravnenia
    Property iPravaRead() As String
    Property iPravaWrite() As String
    Property iPravaDelete() As String
End Interface
