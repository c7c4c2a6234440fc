''' <summary>
''' Declares four private fields, one Date and three Strings, and nothing else.
''' </summary>
Public Class IntrastatXML

    Private DatumDokladu As Date
    Private CisloTovaru As String
    Private NazovTovaru As String
    Private CisloColSadzobnika As String


End Class
