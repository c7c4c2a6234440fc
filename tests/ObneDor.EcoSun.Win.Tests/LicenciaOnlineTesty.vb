Option Strict Off

''' <summary>The online activation (issue 19): the licence server (stubs/EswMonitor here) refuses the key.</summary>
Public Class LicenciaOnlineTesty

    ''' <summary>
    ''' With an own organisation the user ticks a module on the licence page (014 parLicencie, index 10), moves to the
    ''' product activation page (parLicKey, index 11), presses Zadať aktivačný kľúč and in AktivaciaZadatKluc asks for
    ''' the key online (OnlineAktivacnyKluc): user name and password, Aktivácia. The service refuses; the program warns
    ''' with its answer, no key is filled in and the user cancels.
    ''' </summary>
    <Fact>
    Public Sub OnlineAktivacia_ServerOdmietne_KlucSaNeulozi()
        Using s As New EcoSunStart()
            Dim onlineOtvoreny As Boolean = False
            Dim prijatyKluc As String = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        Using online = KedSaOtvori(Of OnlineAktivacnyKluc)(
                                Sub(f)
                                    onlineOtvoreny = True
                                    Zadaj(f, "BTextEditMenoUzi", "novak")
                                    Zadaj(f, "BTextEditHesUzi", "heslo123")
                                    Prvok(Of Button)(f, "BSButtonAktivacia").PerformClick()
                                    prijatyKluc = Prvok(Of Control)(f, "BMemoEditAK").Text
                                    Prvok(Of Button)(f, "BSimpleButtonZrus").PerformClick()
                                End Sub), kluc = KedSaOtvori(Of AktivaciaZadatKluc)(
                                Sub(f)
                                    Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                                    Prvok(Of Button)(f, "BSimpleButtonZrus").PerformClick()
                                End Sub), nastavenia = KedSaOtvori(Of frmParametre)(
                                Sub(f)
                                    Zadaj(f, "chkGrPU", True)
                                    f.PrepniNod(11)
                                    Prvok(Of Button)(f, "BSimpleButtonZadajAK").PerformClick()
                                    Prvok(Of Button)(f, "cmdOK").PerformClick()
                                End Sub)
                            s.AppWin.OtvorNastavenia(10)
                        End Using
                    End Sub)
            End Using
            Assert.True(onlineOtvoreny, "OnlineAktivacnyKluc did not open")
            Assert.Contains(s.Hlasky, Function(h) h.StartsWith("Chyba online preverovania " & s.Monitor.Url) AndAlso h.Contains("Licencia zamietnutá"))
            Assert.True(String.IsNullOrEmpty(prijatyKluc))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim licencie = New DevExpress.Xpo.XPCollection(Of tLicencie)(uow).ToList()
                Assert.DoesNotContain(licencie, Function(l) l.DruhZaznamu = 1)
                Assert.All(licencie, Sub(l) Assert.True(String.IsNullOrEmpty(l.Z_CKAX)))
            End Using
        End Using
    End Sub

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, meno)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub
End Class
