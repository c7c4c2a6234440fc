Option Strict Off

''' <summary>The own-organisation settings page (014 parGlobalneVlastnaOrg, issue 19): the VAT non-payer switch.</summary>
Public Class VlastnaOrgNeplatcaTesty

    ''' <summary>
    ''' The settings open on the own-organisation page (index 125); the user ticks "not a VAT payer" and presses OK.
    ''' Its handler (BCheckEditNeplatca_CheckedChanged) turns the point-of-sale setting to prices without VAT; both are
    ''' saved, and the page shows the switch ticked when the settings are opened again.
    ''' </summary>
    <Fact>
    Public Sub Neplatca_Zaskrtnuty_UlozisaAPredajZadavaCenuBezDph()
        Using s As New EcoSunStart()
            Dim poOtvoreni As Object = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        Using KedSaOtvori(Of frmParametre)(
                                Sub(f)
                                    Dim neplatca = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BCheckEditNeplatca")
                                    neplatca.EditValue = True
                                    For Each v As Binding In neplatca.DataBindings
                                        v.WriteValue()
                                    Next
                                    Prvok(Of Button)(f, "cmdOK").PerformClick()
                                End Sub)
                            s.AppWin.OtvorNastavenia(125)
                        End Using
                        Using KedSaOtvori(Of frmParametre)(
                                Sub(f)
                                    poOtvoreni = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BCheckEditNeplatca").EditValue
                                    Prvok(Of Button)(f, "cmdOK").PerformClick()
                                End Sub)
                            s.AppWin.OtvorNastavenia(125)
                        End Using
                    End Sub)
            End Using
            Assert.Equal(True, poOtvoreni)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.True(New DevExpress.Xpo.XPCollection(Of tNastaveniaEcoSunGlobal)(uow).Single().NeplatcaDPH)
                Assert.True(New DevExpress.Xpo.XPCollection(Of tNastaveniaShopPocitac)(uow).Single().ZadavatCenuBezDPH)
            End Using
        End Using
    End Sub
End Class
