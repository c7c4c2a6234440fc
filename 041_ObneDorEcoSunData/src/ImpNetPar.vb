''' <summary>
''' Plain holder of string parameters for one import run, with no logic or validation of its own.
''' </summary>
Public Class ImpNetPar

    Public DiskFirma As String
    Public Mesiac As String
    Public Rok As String
    Public Firma As String
    Public Ico As String
    Public DKP As String
    Public VerziaShop As String
    Public CestaZakaznika As String
End Class
