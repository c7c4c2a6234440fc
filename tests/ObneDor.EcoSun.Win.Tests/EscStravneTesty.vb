Option Strict Off

Imports ObneDor.EcoSun.Data.Esc
Imports ObneDor.EcoSun.Win.Esc

''' <summary>The 016 Esc windows (issue 26): the domestic allowance (stravné) of a trip computed by the travel order's form.</summary>
Public Class EscStravneTesty

    ''' <summary>
    ''' After the first set-up (as in EscOknaTesty), "Cestovné príkazy" opens GridSluzobnaCesta and Nový EditSluzobnaCesta
    ''' (domestic type). The user enters the destination and the start, opens the route page ("Priebeh") and there adds a leg
    ''' (EditTrasa2, its one-entry page: Zvolen – Banská Bystrica and back, 7:30 to 17:45 on 14.12.2026, saved as two legs); back on the order, the compute button (BSimpleButton1: the order's
    ''' Prepocet) and Uložiť a zavrieť. The allowance comes from the program's own meal-allowance list (tStravaSk, filled
    ''' by the Esc data bridge's initialisation): 10.25 hours fall in the 5–12 h band, 8.80.
    ''' </summary>
    <Fact>
    Public Sub CestovnyPrikaz_TuzemskaCestaSTrasou_VypocitaStravne()
        Using s As New EcoSunStart()
            ' The Esc module on (its licence): the database set-up then fills the module's code lists through the Esc data
            ' bridge (041 KonverzieEcoSun: MostikEsc.InitData -> DatoveFunkcieEsc.CiselnikyEsc: trip types, tStravaSk).
            s.AppData.SpolocneAppData.Moduly.Esc = True
            Dim trasaOtvorena As Boolean = False
            Dim pravidla As New List(Of String)
            Dim organizacia = KedSaOtvori(Of EditOrganizaciaN)(
                Sub(f)
                    Zadaj(f, "BTextEditNazov", "Ekofarma Hron s.r.o.")
                    Zadaj(f, "BTextEditID", "EKOHRON")
                    f.BarButtonItemUlozZavri.PerformClick()
                End Sub)
            Dim nastavenia = KedSaOtvori(Of frmParametre)(Sub(f) Prvok(Of Button)(f, "cmdOK").PerformClick())
            Dim uvod = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonVytvorit").PerformClick())
            Try
                Using ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        ' The home state, from the code list of states the user keeps (the allowance's day rows name it).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sk As New tStat(uow) With {.Stat = "Slovensko", .Skratka2 = "SK"}
                            uow.CommitChanges()
                        End Using
                        If Not bMDIMain.Okna.ContainsKey("BarEscCestovnePrikazy") Then MostikyWinEcosun.Instance.MostikEsc.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarEscCestovnePrikazy"}, Nothing))
                        Dim grid = Cakaj(Function() Application.OpenForms.OfType(Of GridSluzobnaCesta)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim edit As EditSluzobnaCesta = Nothing
                        Using KedSaOtvori(Of EditSluzobnaCesta)(Sub(f) edit = f)
                            Prvok(Of uPanelGrid)(grid, "UPanelGridSluzobnaCesta1").BarButtonItemNovy.PerformClick()
                            Cakaj(Function() edit)
                        End Using
                        Assert.NotNull(edit)
                        Zadaj(edit, "BTextEditCielSC", "Banská Bystrica")
                        Dim zaciatok = edit.Controls.Find("bDateEditZaciatokSC", True).First()
                        Cakaj(Function() If(zaciatok.Visible, zaciatok, Nothing))
                        Zadaj(edit, "bDateEditZaciatokSC", New Date(2026, 12, 14, 7, 30, 0))
                        ' The route page, as the user clicks its tab (the form picks the domestic leg form when it shows).
                        Dim karty = Clen(edit, "TabbedControlGroupCesta")
                        karty.SelectedTabPage = Clen(edit, "LayoutControlGroupPriebeh")
                        Using KedSaOtvori(Of EditTrasa2)(
                            Sub(f)
                                trasaOtvorena = True
                                ' A new first leg opens on the one-entry page (there and back, as the designer selects it).
                                Zadaj(f, "BButtonEditAdresaOdchodJZ", "Zvolen")
                                Zadaj(f, "BButtonEditCielCestyJZ", "Banská Bystrica")
                                Zadaj(f, "BButtonEditAdresaPrichodJZ", "Zvolen")
                                Zadaj(f, "bDateEditOdchodStart", New Date(2026, 12, 14, 7, 30, 0))
                                Zadaj(f, "bDateEditPrichodCiel", New Date(2026, 12, 14, 8, 15, 0))
                                Zadaj(f, "bDateEditOdchodCiel", New Date(2026, 12, 14, 17, 0, 0))
                                Zadaj(f, "bDateEditPrichodStart", New Date(2026, 12, 14, 17, 45, 0))
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            Prvok(Of uPanelGrid)(edit, "UPanelGridTrasa1").BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(trasaOtvorena AndAlso Not Application.OpenForms.OfType(Of EditTrasa2)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' The compute button is on another page than the route (PerformClick ignores a hidden button): its click.
                        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Prvok(Of Button)(edit, "BSimpleButton1"), {EventArgs.Empty})
                        edit.BarButtonItemUlozZavri.PerformClick()
                        Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditSluzobnaCesta)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                    End Sub)
                End Using
            Finally
                organizacia.Dispose()
                nastavenia.Dispose()
                uvod.Dispose()
            End Try
            Assert.True(trasaOtvorena, "the leg's edit window did not open")
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = New XPCollection(Of tPrikazSC)(uow).SingleOrDefault()
                Assert.NotNull(prikaz)
                Assert.Equal(2, prikaz.SluzobnaCesta.Count)
                Assert.Equal(8.8D, prikaz.StravneSkVypocitane)
            End Using
        End Using
    End Sub

    ''' <summary>A designer member of the form that is no control (a layout group), by its name.</summary>
    Private Shared Function Clen(f As Form, meno As String) As Object
        Return f.GetType().GetProperty(meno, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(f)
    End Function

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
        Dim koniec = Date.Now.AddSeconds(60)
        Do
            Dim v = podmienka()
            If v IsNot Nothing Then Return v
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop While Date.Now < koniec
        Return Nothing
    End Function
End Class
