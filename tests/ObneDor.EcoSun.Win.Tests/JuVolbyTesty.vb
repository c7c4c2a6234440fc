Option Strict Off

Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win.Pu

''' <summary>
''' The numbered options of 012's JU bridge (MostikWinJuDll VolajVolbu) that MenuJU calls, as PuJuVolbyTesty clicks the PU
''' menu's; a class of its own, as each start of the program runs in its own process.
''' </summary>
Public Class JuVolbyTesty

    ''' <summary>
    ''' MenuJU (the single-entry module on): Import z VFP (1), Uzatváracia dávka (13), Import z Excelu (14), Generovanie
    ''' dávky majetku (15), Výpočet KK (16), Generovanie dávky pokladne (17) and banky (18).
    ''' </summary>
    <Fact>
    Public Sub MenuJU_VolbyMostika_OtvoriaOkna()
        Using s As New EcoSunStart()
            Dim otvorene As New List(Of String)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        s.AppData.SpolocneAppData.Moduly.Ju = True
                        MostikyWinEcosun.Instance.MostikJu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarJUUctovneKnihyDennik") Then MostikyWinEcosun.Instance.MostikJu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuJU(okno)
                        For Each v In {"BarButtonItemImpVfpJU ImportWinJU", "BarButtonItemUzatvaraciaDavka GridUzatvaraciaDavka",
                                       "BarButtonItemXLS2Pu GridImportXLSNovy", "BarJUMajetokGenDavky FormGenerovanieUctDavkyMajetok",
                                       "BarJUDPHVypocetKK FormGenerDokladKK", "BarJUPokladnaGenDavky FormGenerovanieUctDavkyPu",
                                       "BarJUBankaGenDavky FormGenerovanieUctDavkyPu"}
                            otvorene.Add(PuJuVolbyTesty.Otvor(menu.BarManager.Items(v.Split(" "c)(0)), v.Split(" "c)(1)))
                        Next
                    End Sub)
            End Using
            Assert.Equal({"ImportWinJU", "GridUzatvaraciaDavka", "GridImportXLSNovy", "FormGenerovanieUctDavkyMajetok",
                          "FormGenerDokladKK", "FormGenerovanieUctDavkyPu", "FormGenerovanieUctDavkyPu"}, otvorene)
        End Using
    End Sub
End Class
