Option Strict Off

Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win.Melvavel

''' <summary>The 020 Melvavel windows (issue 26): a member's funeral recorded from the members' window.</summary>
Public Class MelvavelPohrebTesty

    ''' <summary>
    ''' The module's windows registered and "Členovia cirkvi" opened as in MelvavelOknaTesty, on a Melvavel database with
    ''' a parish and a member in it. With the member's row focused, Nový of the funerals panel (UPanelGridPohreb) opens
    ''' EditMelvavelPohreb for that member (its parent); the user enters the dates of death and funeral, of baptism and confirmation, and the parish and
    ''' presses Uložiť a zavrieť. The funeral is then in the database, on the member, with its register number.
    ''' </summary>
    <Fact>
    Public Sub OknoClenov_PohrebClena_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            s.AppData.SpolocneAppData.Melvavel = True
            Dim editOtvoreny As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The Melvavel tables, made as 029 Konverzie.AktualizujStrukturu makes them (see MelvavelOknaTesty).
                        s.AppData.NastavDefaultDataLayerSun(s.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
                        Call New DatabaseSchemaFunctions(s.AppData).UpdateDatabaseSchema(s.AppData)
                        ' The parish and the member (entered through the members' window in MelvavelOknaTesty).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim zbor As New tCirkevnyZbor(uow) With {.Nazov = "Banská Bystrica"}
                            Dim clen As New tMelvavelOsoba(uow) With {.Meno = "Pavol", .Priezvisko = "Kmeť", .Pohlavie = EcoSun.Data.enumPohlavie.Muž,
                                .DatumNarodenia = New Date(1931, 2, 14), .DatumKrstu = New Date(1931, 3, 1), .CirkZbor = zbor}
                            uow.CommitChanges()
                        End Using
                        If Not bMDIMain.Okna.ContainsKey("BarMELVAVELEvidenciaOsobyMelvavel") Then MostikyWinEcosun.Instance.MostikMelvavel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarMELVAVELEvidenciaOsobyMelvavel"}, Nothing))
                        Dim grid As GridMelvavelOsoba = Cakaj(Function() Application.OpenForms.OfType(Of GridMelvavelOsoba)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim osoby = Prvok(Of uPanelGrid)(grid, "uPanelGridOsoby")
                        osoby.GridView.FocusedRowHandle = osoby.GridView.LocateByValue("Priezvisko", "Kmeť")
                        Using KedSaOtvori(Of EditMelvavelPohreb)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BDateEditDatumUmrtia", New Date(2026, 12, 1))
                                Zadaj(f, "BDateEditDatumPohrebu", New Date(2026, 12, 5))
                                Zadaj(f, "BDateEditDatumKrstu", New Date(1931, 3, 1))
                                Zadaj(f, "BDateEditDatumKonfirm", New Date(1945, 5, 20))
                                Dim zborEdit As Object = f.Controls.Find("BLookUpEditXpcCirkZbor", True).First()
                                For Each z In CType(zborEdit.Properties.DataSource, IEnumerable)
                                    If TypeOf z Is tCirkevnyZbor AndAlso CType(z, tCirkevnyZbor).Nazov = "Banská Bystrica" Then Zadaj(f, "BLookUpEditXpcCirkZbor", z)
                                Next
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            Prvok(Of uPanelGrid)(grid, "UPanelGridPohreb").BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditMelvavelPohreb)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the funeral's edit window did not open")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim pohreb = New XPCollection(Of tMelvavelPohreb)(uow).SingleOrDefault()
                Assert.NotNull(pohreb)
                Assert.Equal("Kmeť", pohreb.Osoba.Priezvisko)
                Assert.Equal(New Date(2026, 12, 5), pohreb.DatumPohrebu)
                Assert.Equal(New Date(2026, 12, 1), pohreb.DatumUmrtia)
                Assert.Equal("Banská Bystrica", pohreb.CirkZbor.Nazov)
                Assert.NotEqual(0, pohreb.EvidencneCislo)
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
