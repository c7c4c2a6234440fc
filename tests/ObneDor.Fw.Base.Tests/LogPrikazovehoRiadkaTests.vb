''' <summary>
''' Runs the command-line log through one whole session: Spusti opens a file under
''' LogFiles/CommandLine named after the recognised switch, each message kind is written with its
''' own tag, and Ukonci ends the session and clears the switch. An error logged during the run makes
''' the closing line report a failure.
''' </summary>
Public Class LogPrikazovehoRiadkaTests

    <Fact>
    Public Sub Log_ZapiseUdalostiAZaverDoLogFilesCommandLine()
        Dim adresar = Path.Combine(Path.GetTempPath(), "cmdlog-" & Guid.NewGuid().ToString("N"))
        Try
            LogPrikazovehoRiadka.Spusti(adresar, New Version(1, 2, 3), 2)
            LogPrikazovehoRiadka.RozpoznanyPrikaz("/send:")
            Assert.True(LogPrikazovehoRiadka.JePrikaz("/send:"))
            ' The line break inside the message is written as two spaces, so the entry stays on
            ' one log line.
            LogPrikazovehoRiadka.Info("prvý" & vbCrLf & "druhý")
            LogPrikazovehoRiadka.Upozornenie("pozor")
            LogPrikazovehoRiadka.Chyba("zlyhalo")
            Try
                Throw New InvalidOperationException("vnútorná", New IOException("disk"))
            Catch ex As Exception
                LogPrikazovehoRiadka.Vynimka(ex)
            End Try
            LogPrikazovehoRiadka.Ukonci()
            Assert.False(LogPrikazovehoRiadka.JePrikaz("/send:"))

            ' The slash and the colon of "/send:" become underscores in the file name.
            Dim subor = Assert.Single(Directory.GetFiles(Path.Combine(adresar, "LogFiles", "CommandLine"), "EcoSun-CMD__send_*.log"))
            Dim text = File.ReadAllText(subor)
            Assert.Contains("[ŠTART] Začiatok. Verzia 1.2.3", text)
            Assert.Contains("[INFO] Rozpoznaný prepínač /send:.", text)
            Assert.Contains("[INFO] prvý  druhý", text)
            Assert.Contains("[UPOZORNENIE] pozor", text)
            Assert.Contains("[CHYBA] zlyhalo", text)
            Assert.Contains("System.InvalidOperationException", text)
            Assert.Contains(" <- System.IO.IOException", text)
            Assert.Contains("[KONIEC] Chyba pri spracovaní.", text)
        Finally
            ' Ukonci is called again so that a failed assertion still closes the log before the
            ' folder is deleted.
            LogPrikazovehoRiadka.Ukonci()
            If Directory.Exists(adresar) Then Directory.Delete(adresar, True)
        End Try
    End Sub

End Class
