Option Strict Off

Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win.Melvavel

''' <summary>The 020 Melvavel windows (issue 26): the members' window opened as the main window opens a module's window.</summary>
Public Class MelvavelOknaTesty

    ''' <summary>
    ''' The main window registers the module's windows through its bridge (MostikyWinEcosun.MostikMelvavel.InitMdiOkna, as
    ''' frmMDIEcoSunMain does when the module is on) and opens "Členovia cirkvi" as its menu item does (ClickSpustForm).
    ''' In the members' grid, Nový opens EditMelvavelOsoba; the user enters name, surname, sex, birth date, parish and
    ''' the baptism date and presses Uložiť a zavrieť. The member is then in the database.
    ''' </summary>
    <Fact>
    Public Sub OknoClenov_NovyClenSKrstom_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            ' The program connects to a Melvavel database (SpolocneAppData.Melvavel, "pripojujem sa na databázu
            ' Melvavel"): the start then makes the module's tables as well (029 DatabaseSchemaFunctions.GetMozem).
            s.AppData.SpolocneAppData.Melvavel = True
            Dim editOtvoreny As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The parish the member belongs to (a list the user keeps elsewhere).
                        ' The fresh database has no Melvavel tables yet (the start's schema update did not make them):
                        ' the program's own schema update (029 DatabaseSchemaFunctions) makes them for the Melvavel database.
                        ' As 029 Konverzie.AktualizujStrukturu does: the data layer that makes tables, then the update.
                        s.AppData.NastavDefaultDataLayerSun(s.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
                        Call New DatabaseSchemaFunctions(s.AppData).UpdateDatabaseSchema(s.AppData)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim zbor As New tCirkevnyZbor(uow) With {.Nazov = "Zvolen"}
                            uow.CommitChanges()
                        End Using
                        If Not bMDIMain.Okna.ContainsKey("BarMELVAVELEvidenciaOsobyMelvavel") Then
                            MostikyWinEcosun.Instance.MostikMelvavel.InitMdiOkna(s.AppWin)
                        End If
                        Dim polozka As New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarMELVAVELEvidenciaOsobyMelvavel"}
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(polozka, Nothing))
                        Dim grid As GridMelvavelOsoba = Cakaj(Function() Application.OpenForms.OfType(Of GridMelvavelOsoba)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("uPanelGridOsoby", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditMelvavelOsoba)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BTextEditMeno", "Ján")
                                Zadaj(f, "BTextEditPriezvisko", "Hronec")
                                Zadaj(f, "BEnumGridLookUpEditPohlavie", EcoSun.Data.enumPohlavie.Muž)
                                Zadaj(f, "BDateEditDatumNarodenia", New Date(2024, 5, 4))
                                Zadaj(f, "BDateEditDatumKrstu", New Date(2024, 6, 9))
                                Dim zborEdit As Object = f.Controls.Find("BLookUpEditXpcCirkZbor", True).First()
                                Dim zvolen As Object = Nothing
                                For Each z In CType(zborEdit.Properties.DataSource, IEnumerable)
                                    If TypeOf z Is tCirkevnyZbor AndAlso CType(z, tCirkevnyZbor).Nazov = "Zvolen" Then zvolen = z
                                Next
                                Zadaj(f, "BLookUpEditXpcCirkZbor", zvolen)
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditMelvavelOsoba)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the member's edit window did not open")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim clen = New DevExpress.Xpo.XPCollection(Of tMelvavelOsoba)(uow).FirstOrDefault(Function(o) o.Priezvisko = "Hronec")
                Assert.NotNull(clen)
                Assert.Equal("Ján", clen.Meno)
                Assert.Equal(New Date(2024, 6, 9), clen.DatumKrstu)
                Assert.Equal("Zvolen", clen.CirkZbor.Nazov)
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
