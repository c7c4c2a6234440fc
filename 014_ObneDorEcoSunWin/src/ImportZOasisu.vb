' Runs a three-stage import from a configured source folder and passes the importer's progress
' events to the application's splash and progress UI. Importuj creates the importer and hooks its
' ImportPriebehEvent to InformujPriImporte. It then initializes the importer, imports Z, O and A
' in that order, and keeps the log file path. Finally it ends the import, unhooks the handler and
' disposes the importer. ukazLogovySubor opens the saved log later, and Dispose releases an
' importer that Importuj left assigned, for example after an exception.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Public Class ImportZOasisu
    Implements IDisposable
    Private WithEvents vfp As ImportVfpEcosun
    '----------------------------------------------------------------------
    ' logovy subor
    Dim LogovySubor As String
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaData
    End Sub
    Private Property oAplikaciaData As AplikaciaDataEcosun
    '----------------------------------------------------------------------
    ' import, tuto implementujem, aby sme nasli mena tabuliek
    Public Sub Importuj()
        ' With no folder configured, a warning is shown and nothing is imported, so LogovySubor
        ' keeps its previous value.
        If String.IsNullOrEmpty(oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar) Then
            Info.Vystraha("Nemam cestu na import z ecosun aplikacie")
            Return
        End If
        Dim oParam As New Data.ImportVfp.ImportVfpEcosunParametre
        oParam.Cesta = oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar
        vfp = New Data.ImportVfpEcosun(oAplikaciaData, oParam)
        AddHandler vfp.ImportPriebehEvent, AddressOf InformujPriImporte
        vfp.Inicializuj()
        vfp.ImportObneDor(eVfpImport.Z)
        vfp.ImportObneDor(eVfpImport.O)
        vfp.ImportObneDor(eVfpImport.A)
        ' The log path is read before KoniecImportu and Dispose, while the importer still exists.
        LogovySubor = vfp.LogSuborKomplet
        vfp.KoniecImportu()
        RemoveHandler vfp.ImportPriebehEvent, AddressOf InformujPriImporte
        vfp.Dispose()
        ' Clearing the field lets Dispose skip an importer that has already been released here.
        vfp = Nothing
        AplikaciaWin.SplashClose(False)
    End Sub
    '----------------------------------------------------------------------
    ' ukaz logovy subor
    Public Sub ukazLogovySubor()
        ' Opens the log with the shell's default program; an empty or missing path does nothing,
        ' and launch errors are swallowed.
        If Not String.IsNullOrEmpty(LogovySubor) AndAlso My.Computer.FileSystem.FileExists(LogovySubor) Then
            Try
                Process.Start(LogovySubor)
            Catch ex As Exception
            End Try
        End If
    End Sub
    '----------------------------------------------------------------------
    ''' <summary>
    ''' informacie pri importe
    ''' </summary>
    Public Sub InformujPriImporte(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
        ' Codes -6 and -5 show a warning or notice dialog, with SplashShownHiden(True) before it
        ' and SplashShownHiden(False) after it; every other value, including other negatives, goes
        ' to the progress display.
        Select Case infoValue
            Case -6
                AplikaciaWin.SplashShownHiden(True)
                Info.Vystraha(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case -5
                AplikaciaWin.SplashShownHiden(True)
                Info.Oznam(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case Else
                AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)
        End Select

    End Sub
    '----------------------------------------------------------------------
    ' IDisposable
    Private disposedValue As Boolean ' Detekcia zbytocnych volani

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                If Not IsNothing(vfp) Then
                    RemoveHandler vfp.ImportPriebehEvent, AddressOf InformujPriImporte
                    vfp.Dispose()
                End If
            End If
        End If
        ' The flag is set even when disposing is False, so repeated calls release nothing again.
        disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemente tento kod. Vlozte kod uvolnenia do vyssie uvedenej metody Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
