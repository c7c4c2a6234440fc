Option Explicit On

Imports ObneDor.FiscalModul.ElcomTcp

''' <summary>
''' Settings are saved and loaded by property name through NastaveniaBase, so renaming a property
''' drops its stored value and the default set here applies.
''' </summary>
Public Class Nastavenia
    Inherits NastaveniaBase

    ''' <summary>
    ''' Určuje či sa má ukladať každá request/response udalosť na fiskalného tlačiarni.
    ''' </summary>
    Public Property EnableTcpLog As Integer = 1

    ''' <summary>
    ''' Určuje, či sa má vykonať požiadavka na Dotaz na status transakcie pred vykonávaním transakcii FS
    ''' </summary>
    Public Property EnableGetTransactionStatus As Integer = 1

    ''' <summary>
    ''' Určuje, či sa má pri vypnutí FM ukončiť FS
    ''' </summary>
    Public Property EndFiServOnShutdown As Integer = 0

    ''' <summary>
    ''' Určuje, či sa má pri štarte nastaviť aktuálny čas FS
    ''' </summary>
    Public Property SetDateTimeOnStart As Integer = 0

    ''' <summary>
    ''' Určuje, či sa má na každú transakciu vytlačiť ID (na konci)
    ''' </summary>
    Public Property PrintTransactionID As Integer = 0

End Class
