Option Strict Off

''' <summary>The licence key entry (issue 19): a key that is not valid is refused; no key is kept.</summary>
Public Class LicenciaKlucTesty

    ''' <summary>
    ''' With an own organisation (name and ID) the settings open on the licence page (014 parLicencie, index 10), where
    ''' the user ticks the module the licence is asked for (Podvojné účtovníctvo), then moves to the product activation
    ''' page (parLicKey, index 11) and presses Zadať aktivačný kľúč, types a made-up key into AktivaciaZadatKluc and presses OK. The
    ''' program warns that the key is not valid and that the entered key is wrong; no key is kept.
    ''' </summary>
    <Fact>
    Public Sub NeplatnyKluc_JeOdmietnuty_KlucSaNeulozi()
        Using s As New EcoSunStart()
            Dim stranka As String = Nothing
            Dim tlacidloPovolene As Boolean = False
            Dim klucOtvoreny As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        Using klucDialog = KedSaOtvori(Of AktivaciaZadatKluc)(
                                Sub(f)
                                    klucOtvoreny = True
                                    ' The tab of the key typed by hand (the OK button is on it).
                                    Dim karty = DirectCast(f.GetType().GetProperty("TabbedControlGroup1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DevExpress.XtraLayout.TabbedControlGroup)
                                    karty.SelectedTabPageIndex = 1
                                    Application.DoEvents()
                                    Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BMemoEditAK").EditValue = "ABCD-EFGH-1234-5678-XYZ0"
                                    Prvok(Of Button)(f, "BSimpleButtonOK").PerformClick()
                                End Sub), nastavenia = KedSaOtvori(Of frmParametre)(
                                Sub(f)
                                    ' The licence page: the module the licence is asked for (Podvojné účtovníctvo).
                                    Dim pu = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "chkGrPU")
                                    pu.EditValue = True
                                    For Each v As Binding In pu.DataBindings
                                        v.WriteValue()
                                    Next
                                    f.PrepniNod(11)
                                    stranka = f.AktualneParametre?.GetType().Name
                                    Dim b = Prvok(Of Button)(f, "BSimpleButtonZadajAK")
                                    tlacidloPovolene = b.Enabled
                                    b.PerformClick()
                                    Prvok(Of Button)(f, "cmdOK").PerformClick()
                                End Sub)
                            s.AppWin.OtvorNastavenia(10)
                        End Using
                    End Sub)
            End Using
            Assert.Equal("parLicKey", stranka)
            Assert.True(tlacidloPovolene, "Zadať aktivačný kľúč is disabled")
            Assert.True(klucOtvoreny, "AktivaciaZadatKluc did not open")
            ' The refusal (DataLicencie.ZadajKlucKontrola), then the page's own warning (its resource's name is its text here).
            Assert.Contains(s.Hlasky, Function(h) h.StartsWith("Aktivačný kľúč nie je platný."))
            Assert.Contains("NastaveniaparLicencieNVasZadanyKlucJeNespravny", s.Hlasky)
            ' No key was kept for later (parLicKey.OdlozLic stores accepted keys as records of DruhZaznamu 1), none stands
            ' in the licence.
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim licencie = New DevExpress.Xpo.XPCollection(Of tLicencie)(uow).ToList()
                Assert.DoesNotContain(licencie, Function(l) l.DruhZaznamu = 1)
                Assert.All(licencie, Sub(l) Assert.True(String.IsNullOrEmpty(l.Z_CKAX)))
            End Using
        End Using
    End Sub
End Class
