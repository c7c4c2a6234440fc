' Turns a numeric index into one of the report-text kinds and into a column name derived from it,
' and maps a table name plus item key to a stored string. Both lookups read shared tables that are
' filled on their first call and then kept for the process lifetime. Later calls only read these
' tables.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class VtzHelper
    Private Shared ListEnumVtzText As New List(Of EnumDruhTextu)
    ''' <summary>
    ''' Indexes 0 to 10 return the kinds in the order added. Any index of 11 or more falls back to
    ''' Hlavicka_Uvod. A negative index still passes the check and reaches the list indexer, so
    ''' callers must pass zero or more.
    ''' </summary>
    Public Shared Function GetEnumRSText(Index As Integer) As EnumDruhTextu
        If ListEnumVtzText.Count = 0 Then
            ListEnumVtzText.Add(EnumDruhTextu.Hlavicka_Uvod)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola1_PopisZariadenia)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola2_RozsahSkusky)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola3_TechnickaDokumentacia)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola4_Merania)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola5_Nedostatky)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola6_OdstranenieNedostatkov)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola7_PredchadzajuceNedostatky)
            ListEnumVtzText.Add(EnumDruhTextu.Kapitola8_NasledujucePrehliadky)
            ListEnumVtzText.Add(EnumDruhTextu.Zaver)
            ListEnumVtzText.Add(EnumDruhTextu.FinalnaSprava)
        End If

        If Index < ListEnumVtzText.Count Then
            Return ListEnumVtzText(Index)
        End If

        Return EnumDruhTextu.Hlavicka_Uvod

    End Function

    ''' <summary>
    ''' Takes the part after the first underscore of the enum name. Index 3 gives
    ''' Kapitola3_TechnickaDokumentacia, which becomes "TechnickaDokumentacia". A name with no
    ''' underscore, such as Zaver at index 9, is returned whole.
    ''' </summary>
    Public Shared Function GetColumnNameOfRS(Index As Integer) As String
        Dim s As String() = GetEnumRSText(Index).ToString.Split("_"c)
        If s.Length = 1 Then
            Return s(0)
        Else
            Return s(1)
        End If
    End Function
    Private Shared PrehliadkaColumnsDictionary As New Dictionary(Of String, Dictionary(Of String, String))
    ''' <summary>
    ''' Both arguments are lowercased, and the stored keys are lowercase, so matching ignores case.
    ''' For example, ("TVtzPoziarnyUzaver", "DruhVtz") returns "32". An unknown table or item
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function GetColumnNameOfPrehliadka(TableName As String, Polozka As String) As String
        If PrehliadkaColumnsDictionary.Count = 0 Then
            PridajDoDict("tvtzzariadeniedraha", "druhvtz", "10", "prehliadkacolumnname", "ZariadenieDraha")
            PridajDoDict("tvtzzariadenieelektricke", "druhvtz", "20", "prehliadkacolumnname", "ZariadenieElektricke")
            PridajDoDict("tvtzzariadeniephp", "druhvtz", "30", "prehliadkacolumnname", "ZariadeniePHP")
            PridajDoDict("tvtzzariadeniehydrant", "druhvtz", "31", "prehliadkacolumnname", "ZariadenieHydrant")
            PridajDoDict("tvtzpoziarnyuzaver", "druhvtz", "32", "prehliadkacolumnname", "PoziarnyUzaver")
            PridajDoDict("tvtzzariadenieplynove", "druhvtz", "40", "prehliadkacolumnname", "ZariadeniePlynove")
            PridajDoDict("tvtzzariadenietlakove", "druhvtz", "50", "prehliadkacolumnname", "ZariadenieTlakove")
            PridajDoDict("tvtzzariadeniezdvihacie", "druhvtz", "60", "prehliadkacolumnname", "ZariadenieZdvihacie")
            PridajDoDict("tvtzzariadenienezaradene", "druhvtz", "70", "prehliadkacolumnname", "ZariadenieNezaradene")
            PridajDoDict("tvtzzariadeniekalibracia", "druhvtz", "80", "prehliadkacolumnname", "ZariadenieKalibracia")
        End If

        If PrehliadkaColumnsDictionary.ContainsKey(TableName.ToLower) Then
            If PrehliadkaColumnsDictionary(TableName.ToLower).ContainsKey(Polozka.ToLower) Then
                Return PrehliadkaColumnsDictionary(TableName.ToLower).Item(Polozka.ToLower)
            End If
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Registers one table with its two item/value pairs. Dictionary.Add throws on a repeated table
    ''' key, so each table may be added only once.
    ''' </summary>
    Private Shared Sub PridajDoDict(lKey1 As String, lKey2 As String, lValue2 As String, lKey3 As String, lValue3 As String)
        Dim lDict As New Dictionary(Of String, String)
        lDict.Add(lKey2, lValue2)
        lDict.Add(lKey3, lValue3)
        PrehliadkaColumnsDictionary.Add(lKey1, lDict)
    End Sub

End Class
End Namespace
