Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Pu windows (issue 22): a closing statement entered in "Účtovné závierky".</summary>
Public Class PuUctZavierkaTesty

    ''' <summary>
    ''' The main window holds 012's bridge under the PU key, which registers the module's windows (as PuOknaTesty), and
    ''' opens "Účtovné závierky" as its menu item does (GridUctZavVykaz). In its statements' panel, Nový opens EditUctZav;
    ''' the user picks the entrepreneurs' definition the data set-up made (Pod2014) and the periods 1 to 12, and presses
    ''' Uložiť a zavrieť. The statement is then in the database with its definition, periods and the description the form
    ''' wrote for them.
    ''' </summary>
    <Fact>
    Public Sub UctovneZavierky_NovaZavierka_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim pravidla As New List(Of String)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUVykazyUctZavierka") Then
                            MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        End If
                        Dim polozka As New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarPUVykazyUctZavierka"}
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(polozka, Nothing))
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridUctZavVykaz"))
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridVykaz", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditUctZav)(
                            Sub(f)
                                editOtvoreny = True
                                ' The definition is picked from the lookup's list, by its description.
                                Dim definicia = Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditDefinicia")
                                definicia.ItemIndex = definicia.Properties.GetDataSourceRowIndex("Popis", "Účtovná závierka podnikateľov platná od 1.1.2014")
                                For Each b As Binding In definicia.DataBindings
                                    b.WriteValue()
                                Next
                                Zadaj(f, "BLookUpEditObdOd", 1)
                                Zadaj(f, "BLookUpEditObdDo", 12)
                                Application.DoEvents()
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            Using ZachytPravidla(pravidla)
                                panel.BarButtonItemNovy.PerformClick()
                                Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditUctZav)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                            End Using
                        End Using
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the statement's edit window did not open")
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim zavierka = New XPCollection(Of tUctZavVykaz)(uow).SingleOrDefault()
                Assert.NotNull(zavierka)
                Assert.Equal("Pod2014", zavierka.Definicia.Kod)
                Assert.Equal(1, zavierka.ObdobieOd)
                Assert.Equal(12, zavierka.ObdobieDo)
                Assert.Equal("Účtovná závierka za 12/" & s.AppData.ROT.AppRok.Rok, zavierka.Popis)
            End Using
        End Using
    End Sub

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
