Imports DevExpress.Data.Filtering

''' <summary>
''' Written from its caller (EcoSunXmlExportImport.5.vb: the import first loads the ECB rate lists into the store, then
''' asks the store for the rate of the document's currency and date, and falls back to the conversion service, asked for
''' the day before the document date, when the store has none).
''' </summary>
Partial Public Class EcoSunXmlExportImport

    ''' <summary>
    ''' The stored rate list of the currency for the business day before the date (as tMena.DajKurzPreDatum reads it:
    ''' Monday and Sunday take Friday); Nothing when the store has none.
    ''' </summary>
    Private Function NajdiAleboNacitajKurzZoStoru(mena As tMena, datum As Date) As tKurzovyListok
        Dim datumKurzu As Date
        If datum.DayOfWeek = DayOfWeek.Monday Then
            datumKurzu = datum.AddDays(-3)
        ElseIf datum.DayOfWeek = DayOfWeek.Sunday Then
            datumKurzu = datum.AddDays(-2)
        Else
            datumKurzu = datum.AddDays(-1)
        End If
        Return mena.Session.FindObject(Of tKurzovyListok)(CriteriaOperator.Parse("Mena = ? And Datum = ?", mena, datumKurzu.Date))
    End Function

End Class
