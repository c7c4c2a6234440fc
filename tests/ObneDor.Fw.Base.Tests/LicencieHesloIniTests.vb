''' <summary>
''' Checks three base services: the Mini flag, which NastavMini changes only while Nove24 is on and
''' then sets to the opposite of its argument; the password rule of at least seven characters with
''' an upper-case letter, a lower-case letter, a digit and a special character; and IniBase, which
''' writes nothing for version 0, writes the profile for version 3, and reports unreadable XML
''' through ChybaNacitaniaXML.
''' </summary>
Public Class LicencieHesloIniTests

    <Fact>
    Public Sub Licencie_MiniSaMeniLenPriNove24()
        Assert.Equal(eAplikaciaTyp.Oasis, Licencie.DefaultModul)
        ' Without the marker files next to the program both are off.
        Assert.False(File.Exists(Path.Combine(System.Windows.Forms.Application.StartupPath, "Nove24.dat")))
        Licencie.NastavNove24(False)
        Dim miniPred = Licencie.Mini
        Licencie.NastavMini(False)
        Assert.Equal(miniPred, Licencie.Mini)
        Licencie.NastavNove24(True)
        Licencie.NastavMini(False)
        Assert.True(Licencie.Mini)
        Licencie.NastavMini(True)
        Assert.False(Licencie.Mini)
        ' Turns the flag off again so that later tests in the same process start with Nove24 off.
        Licencie.NastavNove24(False)
    End Sub

    <Fact>
    Public Sub Heslo_VyzadujeSedemZnakovVelkeMaleCisloSpecialny()
        Assert.True(Heslo.JePlatneHeslo("Abcde1#"))
        ' Six characters are one too few, even with every character class present.
        Assert.False(Heslo.JePlatneHeslo("Abcd1#"))
        Assert.False(Heslo.JePlatneHeslo("abcdef1#"))
        Assert.False(Heslo.JePlatneHeslo("ABCDEF1#"))
        Assert.False(Heslo.JePlatneHeslo("Abcdefg#"))
        Assert.False(Heslo.JePlatneHeslo("Abcdef12"))
        Assert.False(Heslo.JePlatneHeslo(Nothing))
    End Sub

    <Fact>
    Public Sub IniBase_UlozDefaultLenPriInejVerzii_NacitajVrati()
        Dim adresar = Path.Combine(Path.GetTempPath(), "ini-" & Guid.NewGuid().ToString("N"))
        Try
            Dim subor = Path.Combine(adresar, "INI", "profil.ini")
            Dim ini As New IniBase With {.Subor = subor, .Typ = "runEcoSunD", .Uzivatel = "Systém", .DatoveProstredie = "Firma"}
            ' With version 0 no file appears; with 3 the INI folder and file are created, and the
            ' 3 comes back as IDZapis.
            IniBase.UlozDefault(ini, 0)
            Assert.False(File.Exists(subor))
            IniBase.UlozDefault(ini, 3)
            Assert.True(File.Exists(subor))

            Dim nacitane As New IniBase With {.Subor = subor}
            nacitane.Nacitaj()
            Assert.False(nacitane.ChybaNacitaniaXML)
            Assert.Equal(("runEcoSunD", 3, "Systém", "Firma"), (nacitane.Typ, nacitane.IDZapis, nacitane.Uzivatel, nacitane.DatoveProstredie))

            ' Overwriting the file with plain text makes Nacitaj set the error flag instead of
            ' throwing.
            File.WriteAllText(subor, "nie je XML")
            nacitane.Nacitaj()
            Assert.True(nacitane.ChybaNacitaniaXML)
        Finally
            If Directory.Exists(adresar) Then Directory.Delete(adresar, True)
        End Try
    End Sub

End Class
