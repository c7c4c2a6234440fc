Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Pu windows (issue 22): the asset kinds' grid opened as the main window opens a module's window.</summary>
Public Class PuOknaTesty

    ''' <summary>
    ''' The main window holds 012's bridge under the PU key (as 039's MostikyWinMain registers it), which registers the
    ''' module's windows (InicializujEditForm and InitMdiOkna, as the main window does when the module is on; the asset
    ''' register is on, as its global setting PuModulyMajetok switches it) and opens "Druhy majetku" as its menu item does
    ''' (ClickSpustForm gives GridDruhMajetku). In the grid, Nový opens EditDruhMajetok; the user enters the kind's code and
    ''' name and presses Uložiť a zavrieť. The asset kind is then in the database.
    ''' </summary>
    <Fact>
    Public Sub OknoDruhyMajetku_NovyDruh_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        s.AppData.Nastavenia.Global.PuModulyMajetok = True
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUMajetokDruhy") Then
                            MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        End If
                        Dim polozka As New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarPUMajetokDruhy"}
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(polozka, Nothing))
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridDruhMajetku"))
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridDruhMajetku", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditDruhMajetok)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BTextEditPolozka", "OA")
                                Zadaj(f, "BTextEditNazov", "Osobné automobily")
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditDruhMajetok)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the asset kind's edit window did not open")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim druh = New DevExpress.Xpo.XPCollection(Of tDruhMajetok)(uow).FirstOrDefault(Function(o) o.Polozka = "OA")
                Assert.NotNull(druh)
                Assert.Equal("Osobné automobily", druh.Nazov)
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
