''' <summary>
''' Sends an update report through the Monitor.Aplikacia client and checks the recorded operation
''' and version. The call returns only after the monitor has it, so no waiting is needed.
''' </summary>
Public Class MonitorAplikaciaTesty
    <Fact>
    Public Sub MonitorAplikaciaZapiseAktualizaciu()
        Using p As New Prostredie()
            Using klient As New Monitor.Aplikacia() With {.Url = p.Monitor.Url}
                klient.ZapisAktualizaciu("2.5", CInt(eAplikaciaTyp.Data))
            End Using
            Dim hlasenie = Assert.Single(p.Monitor.Hlasenia)
            Assert.Equal("ZapisAktualizaciu", hlasenie.Operacia)
            Assert.Equal("2.5", hlasenie.Parametre("Verzia"))
        End Using
    End Sub
End Class
