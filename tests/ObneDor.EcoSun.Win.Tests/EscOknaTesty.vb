Option Strict Off

Imports ObneDor.EcoSun.Win.Esc

''' <summary>The 016 Esc windows (issue 26): a business trip entered in the travel orders window.</summary>
Public Class EscOknaTesty

    ''' <summary>
    ''' A fresh folder: the first set-up makes the own organisation (the trip's employee lookup is filtered by it), as
    ''' in PrvotneNastavenieTesty. The main window registers the Esc windows through its bridge (MostikEsc.InitMdiOkna, as
    ''' frmMDIEcoSunMain does when the module is on) and opens "Cestovné príkazy" as its menu item does (GridSluzobnaCesta).
    ''' In the grid, Nový opens EditSluzobnaCesta with the next order number and the domestic trip type; the user enters the
    ''' destination and presses Uložiť a zavrieť. The travel order is then in the database.
    ''' </summary>
    <Fact>
    Public Sub CestovnePrikazy_NovaSluzobnaCesta_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim organizacia = KedSaOtvori(Of EditOrganizaciaN)(
                Sub(f)
                    Zadaj(f, "BTextEditNazov", "Ekofarma Hron s.r.o.")
                    Zadaj(f, "BTextEditID", "EKOHRON")
                    f.BarButtonItemUlozZavri.PerformClick()
                End Sub)
            Dim nastavenia = KedSaOtvori(Of frmParametre)(Sub(f) Prvok(Of Button)(f, "cmdOK").PerformClick())
            Dim uvod = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonVytvorit").PerformClick())
            Try
                s.Spusti(
                    Sub(okno)
                        If Not bMDIMain.Okna.ContainsKey("BarEscCestovnePrikazy") Then
                            MostikyWinEcosun.Instance.MostikEsc.InitMdiOkna(s.AppWin)
                        End If
                        Dim polozka As New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarEscCestovnePrikazy"}
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(polozka, Nothing))
                        Dim grid = Cakaj(Function() Application.OpenForms.OfType(Of GridSluzobnaCesta)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridSluzobnaCesta1", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditSluzobnaCesta)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BTextEditCielSC", "Banská Bystrica")
                                ' The order page's editors bind once the layout has shown them (the form selects that page in Load).
                                Dim zaciatok = f.Controls.Find("bDateEditZaciatokSC", True).First()
                                Cakaj(Function() If(zaciatok.Visible, zaciatok, Nothing))
                                Zadaj(f, "bDateEditZaciatokSC", New Date(2026, 12, 14, 7, 30, 0))
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditSluzobnaCesta)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            Finally
                organizacia.Dispose()
                nastavenia.Dispose()
                uvod.Dispose()
            End Try
            Assert.True(editOtvoreny, "the travel order's edit window did not open")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = New XPCollection(Of tPrikazSC)(uow).SingleOrDefault()
                Assert.NotNull(prikaz)
                Assert.Equal("Banská Bystrica", prikaz.CielCesty)
                Assert.Equal(1, prikaz.PrikazCislo)
                Assert.Equal(New Date(2026, 12, 14, 7, 30, 0), prikaz.PrikazZaciatok)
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
