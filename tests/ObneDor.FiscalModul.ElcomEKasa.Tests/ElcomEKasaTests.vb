' ElcomEKasa.FM as 041's FiscalEcoSun creates it (LAN link), through eKasaEFoxComm.dll (stubs/EFoxPrinter's
' libeKasaEFoxComm.so, loaded by the driver's LoadLibrary) to the eKasa printer stand-in started by the test.
Public Class ElcomEKasaTests
    Implements IDisposable

    Private ReadOnly Cesta As String = Path.Combine(Path.GetTempPath(), "ekasa-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Okna As New Okna
    Private ReadOnly Efox As New Tlaciaren("ekasa")
    Private ReadOnly Fm As FM

    Public Sub New()
        Directory.CreateDirectory(Cesta)
        Fm = New FM(Cesta, 0, 0, "127.0.0.1", Efox.Port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Fm.Destroy()
        Efox.Dispose()
        Okna.Dispose()
    End Sub

    Private Sub Predaj(Cena As Double)
        Assert.True(Fm.ParagonVytvorit())
        Assert.True(Fm.ParagonPolozkaPridat("1", "Chlieb", 2, Cena / 2, "A"c, "ks", ""))
        Assert.True(Fm.ParagonUzatvorit("", "", "Jana", 0, Now))
        Fm.ParagonZahodit()
    End Sub

    <Fact>
    Public Sub Inicializacia_TestAStav()
        Assert.True(Fm.Inicializacia(), String.Join("|", Okna.Texty))
        Assert.True(Fm.TestKomunikacie())
        Assert.Equal("FP_PS_MONITOR", Fm.Stav())
        Assert.Equal("88812345678901234", Fm.DKP)
        Assert.Equal("SK2020123456", Fm.IcDPH)
        Assert.Empty(Okna.Texty)
    End Sub
End Class
