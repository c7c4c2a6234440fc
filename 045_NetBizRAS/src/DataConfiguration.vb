Imports ObneDor.Fw.Data

''' <summary>
''' Inherits NastaveniaCS, so its settings travel together with these three.
''' </summary>
Public Class DataConfiguration
    Inherits NastaveniaCS

    Public Property Rok As String
    Public Property KodWebObchod As String
    'Nastavuje sa podla stareho systemu
    Public Property KonverziaKodovania As Integer

    ''' <summary> Holds nothing to release: the settings are read from their file and kept as plain values. </summary>
    Public Sub Dispose()
    End Sub



End Class
