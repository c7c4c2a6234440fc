' Written from its callers (parBI: the drop-down button and the driver menu install the MariaDB ODBC connector
' when the database server is MariaDB): downloads the MariaDB package into Cesty.Instal_ODBC when its installer
' is not there, runs the installer that fits the system (32/64 bit, checked against its SHA-256 by
' SpustiMariaDbMsi) off the window's thread, and reads the ODBC driver list again.
Imports System.IO

Partial Public Class parBI

    Private Async Function NainstalujMariaDbAsync() As Task
        Dim instalator As String = Path.Combine(parentParamForm.AplikaciaWin.AplikaciaData.Cesty.Instal_ODBC, If(win64, InstalatorMariaDb64, InstalatorMariaDb32))
        If Not File.Exists(instalator) Then
            StiahniOvladace(BalikMariaDb, True)
            PripravMenu()
            If Not File.Exists(instalator) Then
                Info.Vystraha(String.Format(My.Resources.Resources.BiInstalacnySuborNeexistuje, instalator))
                Return
            End If
        End If
        Try
            Dim sha256 As String = If(win64, Sha256MariaDb64, Sha256MariaDb32)
            Dim vysledok As Integer = Await Task.Run(Function() SpustiMariaDbMsi(instalator, sha256))
            ' msiexec: 0 installed, 3010 installed and a restart is needed.
            If vysledok <> 0 AndAlso vysledok <> 3010 Then
                Info.Zakaz(My.Resources.Resources.BiChybaOvladaca, $"msiexec: {vysledok}")
            End If
        Catch ex As Exception
            Info.Zakaz(My.Resources.Resources.BiChybaOvladaca, ex.Message)
        End Try
        DajZoznamODBC()
    End Function

End Class
