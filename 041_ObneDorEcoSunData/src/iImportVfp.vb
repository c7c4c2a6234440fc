' Contract for import state: code, eImportVfpStav status, history and log text, last-import date,
' agenda.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Interface iImportVfp

    Property Kod As String
    Property Stav As eImportVfpStav
    Property Historia As String
    Property ImportLog As String
    Property DatumPoslednehoImportu As Date

    Property Agenda As String

End Interface
