Imports Newtonsoft.Json

Partial Public Class SqlManager

    ''' <summary>
    ''' Snapshot (ulozit): the schema snapshot is written to the file as JSON. Compare: the
    ''' snapshot in the file is compared with the new one and the differences shown in the tab.
    ''' </summary>
    Private Sub SchemaKlik(snimka As SqlSchemaSnimka, filename As String, zalozka As SqlQueryPanel, ulozit As Boolean)
        If ulozit Then
            IO.File.WriteAllText(filename, JsonConvert.SerializeObject(snimka, Formatting.Indented))
            zalozka.Spravy.Text &= vbCrLf & "Snímka schémy uložená: " & filename
        Else
            Dim pred = JsonConvert.DeserializeObject(Of SqlSchemaSnimka)(IO.File.ReadAllText(filename))
            zalozka.PridatTabulku(PorovnatSnimky(pred, snimka), "Porovnanie schémy", False)
        End If
    End Sub
End Class
