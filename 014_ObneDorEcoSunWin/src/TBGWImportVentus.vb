' Runs a daily automatic import on a timer-driven background worker. Each worker pass makes sure a
' control directory exists under the application directory, then looks for a marker file named
' after today's date. If the marker is missing, the pass builds an ImportZaldenia and stops if it
' reports a connection error. Otherwise it imports everything and writes the marker, so later
' passes that day skip the import. The Dispose overloads only set a flag.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

''' <summary>
''' cyklus na automaticky denny import dat z Ventusu
''' </summary>
Public Class TBGWImportVentus
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    Private CestaKontrolnychSuborov As String
    Private importFaktur As ImportZaldenia

    Public spustenie As DateTime

    Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
        lAplData = AplData
        ' Marker files live in the ImportVentus subdirectory of the application directory.
        CestaKontrolnychSuborov = IO.Path.Combine(AplData.Cesty.Adresar, "ImportVentus")
        spustenie = Now
    End Sub

    Private lAplData As ObneDor.EcoSun.Data.AplikaciaDataEcosun

    Public Overrides Sub MakeEventDoWork(ByVal p1 As Object, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Subory.AdresarKontrolaVytvor(CestaKontrolnychSuborov, True)

        ' The marker name is "IV" followed by the day, month and year, joined without padding or
        ' separators.
        If Not Subory.SubrKontrola(IO.Path.Combine(CestaKontrolnychSuborov, "IV" & Date.Now.Day & Date.Now.Month & Date.Now.Year)) Then

            importFaktur = New ObneDor.EcoSun.Win.ImportZaldenia(lAplData, True)
            ' On a connection error no marker is written, so the next timer pass tries the import
            ' again.
            If importFaktur.chybaPriPripajani Then Exit Sub
            importFaktur.ImportVsetko()
            ' The marker is written only after ImportVsetko returns.
            Subory.StrToFile("import z ventusu bol vykonaný automatom", IO.Path.Combine(CestaKontrolnychSuborov, "IV" & Date.Now.Day & Date.Now.Month & Date.Now.Year), False)

        End If
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

    Private disposedValue As Boolean
End Class
