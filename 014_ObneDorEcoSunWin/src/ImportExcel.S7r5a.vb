' Written from the callers in ImportExcel's other files (another version's import routines): the handler type of the
' ImportLog event (ImportExcel.2 raises it with each log line and False; FormRocna's handler ImportLog(info1, ByRef
' prerusit) has this form), the two kinds of legal files ImportExcel.5 imports, and the three kinds of payment
' ImportExcel.6 tells apart when it imports the payments of a balance list.
Partial Public Class ImportExcel

    ''' <summary>One line of the import log; a handler may set prerusit to ask for the import to stop.</summary>
    Public Delegate Sub ImportLogEventHandler(ByVal info1 As String, ByRef prerusit As Boolean)

    ''' <summary>Which list of a legal file's parties is imported (ImportXlsSpisyKlientiProtistrany).</summary>
    Public Enum eSpisTyp
        Klient
        Protistrana
    End Enum

    ''' <summary>A payment in the home currency, a foreign one with its own exchange difference, or a foreign one without.</summary>
    Public Enum eTypUhrady
        Tuzemska
        Zahranicna_bez_KR
        Zahranicna_s_KR
    End Enum

End Class
