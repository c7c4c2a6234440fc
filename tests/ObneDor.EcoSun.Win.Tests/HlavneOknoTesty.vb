''' <summary>The main window of the program (issue 19): the start to frmMDIEcoSunMain with its module menus.</summary>
Public Class HlavneOknoTesty

    ''' <summary>
    ''' A fresh folder: the start makes the data environment and its EcoSun database, logs in, shows the main window;
    ''' with no own organisation yet it offers the first set-up (ZaciatokEcoSun), which the user closes for later.
    ''' The start warns neither of a missing right nor of an incorrect left menu layout.
    ''' </summary>
    <Fact>
    Public Sub StartNaCistomAdresari_UkazeHlavneOknoSUvodnymNastavenim()
        Using s As New EcoSunStart()
            Dim menu As New List(Of String)
            Dim uvod As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f)
                                                     uvod = True
                                                     Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()
                                                 End Sub)
                s.Spusti(Sub(okno) menu.AddRange(okno.BarSYSTEMSystem.ItemLinks.Select(Function(l) l.Item.Name)))
            End Using
            Assert.True(uvod, "the first set-up was not offered")
            Assert.Contains(s.Hlasky, Function(h) h.Contains("úvodnú inicializáciu"))
            ' Neither the warning of a right missing from the catalogues (the resource MdiNespravneOpravnenia, its name as
            ' its text here) nor the one of a left menu layout with no dock panel.
            Assert.DoesNotContain("MdiNespravneOpravnenia", s.Hlasky)
            Assert.DoesNotContain(s.Hlasky, Function(h) h.StartsWith("Načítané rozloženie ľavého menu je nekorektné"))
            Assert.NotNull(s.AppData.AktualnyUzivatel)
            Assert.Contains("BarSYSTEMSystemKoniec", menu)
        End Using
    End Sub
End Class
