Imports System.Runtime.CompilerServices

''' <summary>
''' s18d: written from its callers (002 EcosunXmlExportImportForm: count.Sklonovanie("súborov", "súbor", "súbory")):
''' the word form for a count, called on the count itself.
''' </summary>
Partial Public Module Retazce

    <Extension>
    Public Function Sklonovanie(ByVal pPocet As Integer, ByVal pTvarVela As String, ByVal pTvar1 As String, ByVal pTvar2az4 As String) As String
        Return Sklonovanie(CLng(pPocet), pTvarVela, pTvar1, pTvar2az4)
    End Function

End Module
