' Declares state for a partial class that implements IDisposable: message texts, a fixed count of
' 500, a disposal flag, two data objects of one type, a string list, and staged events.
Imports System.IO.Compression
Imports System.Net.Http
Imports System.Net.Http.Json
Imports System.Text.Json
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class RemoteDataEcoSun
    Implements IDisposable

    Private Const constMessageBoxNadpis As String = "Pripojenie k vzdialenej centrále."
    Private Const constPocetKarietVDavke As Integer = 500
    ''' <summary>
    ''' Public constants are copied into calling assemblies at compile time, so changing this text
    ''' means rebuilding those callers.
    ''' </summary>
    Public Const constMessageBoxVyplnLogin As String = "Vyplňte prihlasovacie údaje v číselníku dátových prostredí cez -> funkcie -> vzdialená prevádzka -> prihlasovacie údaje"
    Public Const constLogFileName As String = "Remote synchronizácia"
    ''' <summary>
    ''' Starts False; in the IDisposable pattern such a flag keeps a second Dispose call from
    ''' repeating cleanup.
    ''' </summary>
    Private UzBoloDispose As Boolean

    Private LokalneAppData As AplikaciaDataEcosun
    ''' <summary>
    ''' Both fields hold separate instances of the same type and stay Nothing until assigned.
    ''' </summary>
    Private RemoteAppData As AplikaciaDataEcosun

    Private _ZoznamKartyViewProperties As List(Of String)

    Public Event OnPripojenie As OnPripojenieEventHandler
    Public Event OnPrihlasenie As OnPrihlasenieEventHandler

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so subscribing to these events is
    ''' optional.
    ''' </summary>
    Public Event OnAktualizaciaSkladZaciatok As OnAktualizaciaSkladZaciatokEventHandler
    Public Event OnAktualizaciaSkladPriebeh As OnAktualizaciaSkladPriebehEventHandler
    Public Event OnAktualizaciaSkladKoniec As OnAktualizaciaSkladKoniecEventHandler

    Public Event OnAktualizaciaStatus As OnAktualizaciaStatusEventHandler
    Public Event OnAktualizaciaStatusVysledok As OnAktualizaciaStatusVysledokEventHandler

    Public Event OnAktualizaciaOasisUzavierkaZaciatok As OnAktualizaciaOasisUzavierkaZaciatokEventHandler
    Public Event OnAktualizaciaOasisUzavierkaPriebeh As OnAktualizaciaOasisUzavierkaPriebehEventHandler
    Public Event OnAktualizaciaOasisUzavierkaKoniec As OnAktualizaciaOasisUzavierkaKoniecEventHandler

End Class
