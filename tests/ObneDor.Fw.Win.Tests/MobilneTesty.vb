''' <summary>Mobile applications (issue 5): the apps and devices the mobile service registered, their list and edit forms, the push message.</summary>
Public Class MobilneTesty

    Private Shared ReadOnly TabulkyMobil As Type() = {GetType(tMobilnaAplikacia), GetType(tMobilneZariadenia), GetType(tMobilneZariadeniaOperacie), GetType(tZoznamStlpcov), GetType(tStlpec)}

    ''' <summary>An app with a device, as the mobile service registers them.</summary>
    Private Shared Function Registruj(p As ShellProstredie) As tMobilneZariadenia
        Dim uow As New UnitOfWorkSun(p.AppData)
        Dim app As New tMobilnaAplikacia(uow) With {.Nazov = "mPro", .Popis = "Servis", .Verzia = 7, .GcmApiKey = "kluc-1"}
        Dim zar As New tMobilneZariadenia(uow) With {.IMEI = "350000000000001", .PopisZariadenia = "Tablet", .GcmRegistrationId = "reg-1", .oMobilnaAplikacia = app}
        uow.CommitChanges()
        Return zar
    End Function

    ''' <summary>The list (opened as the mobile settings page opens it) shows the app, and under it its device.</summary>
    <Fact>
    Public Sub GridMobilneAlikacie_ZobraziAplikaciuASJejZariadenie()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami(TabulkyMobil)
            Registruj(p)
            Dim aplikacie As New List(Of String), zariadenia As New List(Of String)
            Using KedSaOtvori(Of GridMobilneAlikacie)(
                Sub(f)
                    Dim hore = Prvok(Of uPanelGrid)(f, "UPanelGridMbilneAplikacie").GridView
                    For i = 0 To hore.RowCount - 1 : aplikacie.Add(DirectCast(hore.GetRow(i), tMobilnaAplikacia).Nazov) : Next
                    hore.FocusedRowHandle = 0
                    Application.DoEvents()
                    Dim dole = Prvok(Of uPanelGrid)(f, "UPanelGrid1MobilneZariadenia").GridView
                    For i = 0 To dole.RowCount - 1 : zariadenia.Add(DirectCast(dole.GetRow(i), tMobilneZariadenia).IMEI) : Next
                    f.Close()
                End Sub)
                Dim okno As New GridMobilneAlikacie(p.AppWin)
                okno.ShowDialog()
            End Using
            Assert.Equal({"mPro"}, aplikacie)
            Assert.Equal({"350000000000001"}, zariadenia)
        End Using
    End Sub

    ''' <summary>
    ''' The app's form (opened as the mobile settings page opens it, with the global settings): the modules page
    ''' shows only for a modular app; the paths page starts from the global addresses when the app has none; a LAN
    ''' address typed without scheme and with a trailing slash is corrected, a malformed web address is named in the
    ''' warning, and saving stores the addresses.
    ''' </summary>
    <Fact>
    Public Sub EditMobilnaAplikaciaN_CestyOpraviOveriAUlozi()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami(TabulkyMobil)
            Dim zar = Registruj(p)
            Dim glob = p.AppData.NastaveniaFw.Global
            glob.ServerWebAddress = "http://global.example"
            glob.WcfAddress = "/srv/EcoSunWcf"
            Dim modulyVidno As Boolean = True, webZGlobalu As String = Nothing, lan As String = Nothing, varovanie As String = Nothing, poOprave As String = Nothing
            Using KedSaOtvori(Of EditMobilnaAplikaciaN)(
                Sub(f)
                    Dim taby = Prvok(Of bXtraTabControl)(f, "BXtraTabControl1")
                    modulyVidno = taby.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(t) t.Name = "BXtraTabPageModuly").PageVisible
                    taby.SelectedTabPage = taby.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(t) t.Name = "BXtraTabPageCesty")
                    Application.DoEvents()
                    Dim web = Prvok(Of bTextEdit)(f, "BTextEditServerWeb"), lanEdit = Prvok(Of bTextEdit)(f, "BTextEditServerLan"), info = Prvok(Of bLabelControl)(f, "BLabelControl1")
                    webZGlobalu = web.Text
                    lanEdit.EditValue = "192.168.1.5/"
                    lan = lanEdit.Text
                    web.EditValue = "apps example"
                    varovanie = info.Text
                    web.EditValue = "mobil.example"
                    poOprave = info.Text
                    f.BSimpleButtonUlozit.PerformClick()
                End Sub)
                Dim edp As New EditDetailParametre With {.AplikaciaWin = p.AppWin, .Commit = True, .EditMod = EditMod.Oprava, .EditObject = zar.oMobilnaAplikacia}
                Dim okno As New EditMobilnaAplikaciaN(edp)
                okno.GlobalneParametre = glob
                okno.ShowDialog()
            End Using
            Assert.False(modulyVidno)
            Assert.Equal("http://global.example", webZGlobalu)
            Assert.Equal("http://192.168.1.5", lan)
            Assert.StartsWith("WEB", varovanie)
            Assert.Equal("", poOprave)
            Dim app = New UnitOfWorkSun(p.AppData).GetObjectByKey(Of tMobilnaAplikacia)(zar.oMobilnaAplikacia.Oid)
            Assert.Equal("http://192.168.1.5", app.ServerLanAddress)
            Assert.Equal("http://mobil.example", app.ServerWebAddress)
            Assert.Equal("/srv/EcoSunWcf", app.WcfAddress)
        End Using
    End Sub

    ''' <summary>
    ''' The device's form (opened as the app form's device grid opens it): a device the service has just registered
    ''' shows as new once (the mark is cleared and stored); its test message goes to the push service (a stand-in on
    ''' 127.0.0.1, the service address set to it) under the app's key and reaches the device; a device the service
    ''' does not know gets the warning.
    ''' </summary>
    <Fact>
    Public Sub EditMobilneZariadenie_NoveZariadenieATestovaciaSprava()
        Using p As New ShellProstredie(), push As New PushNotifyStandIn.PushServer()
            p.PrihlasSTabulkami(TabulkyMobil)
            Dim zar = Registruj(p)
            zar.JeNoveZariadenie = True
            zar.Session.Save(zar)
            CType(zar.Session, UnitOfWorkSun).CommitChanges()
            push.Registruj("kluc-1", "reg-1")
            Dim povodna = SendMobilNotify.AdresaSluzby
            SendMobilNotify.AdresaSluzby = push.Url
            Dim hlasky As New List(Of String), nove As Boolean = False
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               hlasky.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Try
                Dim posli = Sub(f As EditMobilneZariadenie, text As String)
                                Dim pocet = hlasky.Count
                                ' The message box is on the layout's second tab.
                                Dim taby = CType(Prvok(Of DevExpress.XtraLayout.LayoutControl)(f, "BLayoutControl1").Root.AllItems().First(Function(i) i.Name = "TabbedControlGroup1"), DevExpress.XtraLayout.TabbedGroup)
                                taby.SelectedTabPage = taby.TabPages.First(Function(g) g.Name = "LayoutControlGroup4")
                                Application.DoEvents()
                                Prvok(Of bTextEdit)(f, "BTextEdit2").Text = text
                                Prvok(Of bSimpleButton)(f, "BSimpleButton1").PerformClick()
                                Dim koniec = DateTime.Now.AddSeconds(20)
                                While hlasky.Count = pocet AndAlso DateTime.Now < koniec
                                    Application.DoEvents()
                                    Threading.Thread.Sleep(20)
                                End While
                            End Sub
                Using KedSaOtvori(Of EditMobilneZariadenie)(
                    Sub(f)
                        nove = Prvok(Of bCheckEdit)(f, "BCheckEdit1").Checked
                        posli(f, "Servis o 10:00")
                        f.Close()
                    End Sub)
                    Dim edp As New EditDetailParametre With {.AplikaciaWin = p.AppWin, .Commit = True, .EditMod = EditMod.Oprava, .EditObject = zar}
                    Dim okno As New EditMobilneZariadenie(edp)
                    okno.ShowDialog()
                End Using
                Assert.True(nove)
                Assert.False(New UnitOfWorkSun(p.AppData).GetObjectByKey(Of tMobilneZariadenia)(zar.Oid).JeNoveZariadenie)
                Assert.Equal({"Správa bola odoslaná do zariadenia."}, hlasky)
                Assert.Contains("Servis o 10:00", Assert.Single(push.Prijate("reg-1")))

                ' A device the service does not know: the message is refused and the user warned.
                Using uow As New UnitOfWorkSun(p.AppData)
                    uow.GetObjectByKey(Of tMobilneZariadenia)(zar.Oid).GcmRegistrationId = "reg-neznama"
                    uow.CommitChanges()
                End Using
                hlasky.Clear()
                Using KedSaOtvori(Of EditMobilneZariadenie)(
                    Sub(f)
                        posli(f, "Druha")
                        f.Close()
                    End Sub)
                    Dim okno As New EditMobilneZariadenie(New EditDetailParametre With {.AplikaciaWin = p.AppWin, .Commit = True, .EditMod = EditMod.Oprava, .EditObject = New UnitOfWorkSun(p.AppData).GetObjectByKey(Of tMobilneZariadenia)(zar.Oid)})
                    okno.ShowDialog()
                End Using
                Assert.StartsWith("Správu sa nepodarilo odoslať.", Assert.Single(hlasky))
                Assert.Empty(push.Prijate("reg-neznama"))
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
                SendMobilNotify.AdresaSluzby = povodna
            End Try
        End Using
    End Sub
End Class
