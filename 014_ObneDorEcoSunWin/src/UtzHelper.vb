''' <summary>
''' Returns a string for a table name and an item key from a shared two-level dictionary, which is
''' filled on the first call with six tables, each holding a "druhutz" and a "prehliadkacolumnname"
''' entry. Both keys are lowercased before lookup, so matching ignores case, and an unknown table or
''' item gives Nothing; for example ("TUtzKontajner", "PrehliadkaColumnName") gives "Kontajner".
''' Filling happens only while the dictionary is empty, because Dictionary.Add throws on a key that
''' is already present.
''' </summary>
Public Class UtzHelper
    Private Shared PrehliadkaColumnsDictionary As New Dictionary(Of String, Dictionary(Of String, String))


    ''' <summary>
    ''' Vracia názov prehliadkového stĺpca
    ''' Potreba pri prehliadkach, kde zberam data z viacerych </summary>
    Public Shared Function GetColumnNameOfPrehliadka(TableName As String, Polozka As String) As String
        If PrehliadkaColumnsDictionary.Count = 0 Then
            PridajDoDict("tutzzariadeniedopravne", "druhutz", "10", "prehliadkacolumnname", "ZariadenieDopravne")
            PridajDoDict("tutzzariadenieelektricke", "druhutz", "20", "prehliadkacolumnname", "ZariadenieElektricke")
            PridajDoDict("tutzzariadenieplynove", "druhutz", "30", "prehliadkacolumnname", "ZariadeniePlynove")
            PridajDoDict("tutzzariadenietlakove", "druhutz", "40", "prehliadkacolumnname", "ZariadenieTlakove")
            PridajDoDict("tutzzariadeniezdvihacie", "druhutz", "50", "prehliadkacolumnname", "ZariadenieZdvihacie")
            PridajDoDict("tutzkontajner", "druhutz", "60", "prehliadkacolumnname", "Kontajner")
        End If
        If PrehliadkaColumnsDictionary.ContainsKey(TableName.ToLower) AndAlso PrehliadkaColumnsDictionary(TableName.ToLower).ContainsKey(Polozka.ToLower) Then
            Return PrehliadkaColumnsDictionary(TableName.ToLower)(Polozka.ToLower)
        End If
        Return Nothing
    End Function

    ' Vlożí do Dictionary záznam
    Private Shared Sub PridajDoDict(lKey1 As String, lKey2 As String, lValue2 As String, lKey3 As String, lValue3 As String)
        Dim lDict As Dictionary(Of String, String)
        lDict = New Dictionary(Of String, String)
        lDict.Add(lKey2, lValue2)
        lDict.Add(lKey3, lValue3)
        PrehliadkaColumnsDictionary.Add(lKey1, lDict)
    End Sub
End Class
