Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The year-end closing (issues 21/22): the JU closing run from the year-end menu through 012's JU bridge.</summary>
Public Class RocnaUzavierkaJuTesty

    ''' <summary>
    ''' In the test year the JU cash desk "Pokladňa predajne" opens at 20 € and its money journal holds a 150 € receipt
    ''' (a document with its line, in the records as "Peňažný denník" saves it). The next year's record is made as in "Účtovné roky" and
    ''' the main window switches into it in the JU application. The year-end menu (MenuRocnaUzavierka) runs the
    ''' closing: 014 SpustajRocneUzavierky, 012's JU bridge option 11, FormRocnaJu, whose start button is pressed with
    ''' its options as they stand. The new year holds the cash desk, opening at 170 € on the year's first day.
    ''' </summary>
    <Fact>
    Public Sub RocnaUzavierkaJu_StavPokladnePrenesenyDoNovehoRoka()
        Using s As New EcoSunStart()
            Dim rokDo, rokOkna As String
            Dim otvorena As Boolean
            Dim agenda As tAgendaPenaznyDennik = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim rok = s.AppData.ROT.AppRok
                        rokDo = (CInt(rok.Rok) + 1).ToString()
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim pokladna As New tAgendaPenaznyDennik(uow) With {.Kod = eJUagenda.Pokladna, .Cislo = "1", .Nazov = "Pokladňa predajne", .PocStav = 20D}
                            Dim d As New tPenaznyDennikDoklad(uow) With {.AgendaDennik = pokladna, .Datum = rok.RokuZaciatok.AddMonths(2), .Prijem = 150D}
                            Dim p As New tPenaznyDennik(uow) With {.DennikDoklad = d, .Datum = d.Datum, .Prijem = 150D}
                            Dim r As New tUctovnyRok(uow) With {.Nazov = rokDo, .Zaciatok = rok.RokuZaciatok.AddYears(1), .Koniec = rok.RokuKoniec.AddYears(1)}
                            uow.CommitChanges()
                            SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, s.AppData)
                        End Using
                        okno.ZmenaObdobia($"{rokDo};1;{CInt(eAplikaciaTyp.Ju)}")
                        Using KedSaOtvori(Of FormRocnaJu)(Sub(f)
                                                              otvorena = True
                                                              Prvok(Of Button)(f, "BSimpleButton2").PerformClick()
                                                              If f.Visible Then f.Close()
                                                          End Sub)
                            Dim rocna As New MenuRocnaUzavierka(okno)
                            rocna.BarManager.Items("BarButtonItemUzavierka").PerformClick()
                        End Using
                        rokOkna = okno.AplikaciaData.ROT.AppRok.Rok
                        Using uow As New UnitOfWorkEcoSun(okno.AplikaciaData)
                            agenda = uow.FindObject(Of tAgendaPenaznyDennik)(CriteriaOperator.Parse("Nazov = 'Pokladňa predajne'"))
                        End Using
                    End Sub)
            End Using
            Assert.True(otvorena, "the JU year-end window did not open")
            Assert.Equal(rokDo, rokOkna)
            Assert.NotNull(agenda)
            Assert.Equal(170D, agenda.PocStav)
            Assert.Equal(New Date(CInt(rokDo), 1, 1), agenda.PocStavDatum)
        End Using
    End Sub
End Class
