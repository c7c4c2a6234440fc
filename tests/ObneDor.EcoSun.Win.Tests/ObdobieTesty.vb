''' <summary>The main window's period picker (issue 19, 014 frmMDIEcoSunMain.BarEditItemObdobie with VyberObdobie).</summary>
Public Class ObdobieTesty

    ''' <summary>
    ''' The user clicks the period on the main window's bar, picks March in VyberObdobie and confirms it: the program's
    ''' period becomes 3, the settings keep March as the current month, and the bar item shows the new period.
    ''' </summary>
    <Fact>
    Public Sub ZmenaObdobia_VyberomMarca_NastaviObdobie3()
        Dim obdobie As Integer = 0
        Dim mesiac As Integer = 0
        Dim popis As String = Nothing
        Dim ocakavanyPopis As String = Nothing
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using KedSaOtvori(Of VyberObdobie)(Sub(f)
                                                               CrmOknaTesty.Zadaj(f, "BGridLookUpEditObdobie", 3)
                                                               Prvok(Of Button)(f, "BSimpleButtonZmenit").PerformClick()
                                                           End Sub)
                            okno.BarEditItemObdobie.PerformClick()
                        End Using
                        obdobie = okno.AplikaciaWin.ROT.Obdobie
                        mesiac = CType(okno.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac
                        popis = okno.BarEditItemObdobie.Caption
                        ocakavanyPopis = okno.AplikaciaWin.ROT.ObdobieStr
                    End Sub)
            End Using
        End Using
        Assert.Equal(3, obdobie)
        Assert.Equal(3, mesiac)
        Assert.Equal(ocakavanyPopis, popis)
    End Sub
End Class
