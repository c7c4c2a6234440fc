''' <summary>
''' Declares no members, so implementing it requires nothing; only its type identity matters.
''' </summary>
Public Interface IEcoExcel
End Interface
