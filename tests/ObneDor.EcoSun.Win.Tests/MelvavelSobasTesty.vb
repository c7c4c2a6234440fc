Option Strict Off

Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win.Melvavel

''' <summary>The 020 Melvavel windows (issue 26): a member's marriage recorded from the members' window.</summary>
Public Class MelvavelSobasTesty

    ''' <summary>
    ''' "Členovia cirkvi" opened as in MelvavelPohrebTesty, on a Melvavel database with a parish and two members. With
    ''' the groom's row focused, Nový of the marriages panel (UPanelGridSobas) opens EditVyberSobasiacich with him as
    ''' the groom; the user picks the bride and presses Uložiť a zavrieť, and the marriage record (EditMelvavelSobas)
    ''' opens: the date of the marriage and Uložiť a zavrieť. The marriage is then in the database with both, and the
    ''' bride carries the groom's surname (Kmeťová).
    ''' </summary>
    <Fact>
    Public Sub OknoClenov_SobasClena_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            s.AppData.SpolocneAppData.Melvavel = True
            Dim otvorene As New List(Of String)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        s.AppData.NastavDefaultDataLayerSun(s.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
                        Call New DatabaseSchemaFunctions(s.AppData).UpdateDatabaseSchema(s.AppData)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim zbor As New tCirkevnyZbor(uow) With {.Nazov = "Banská Bystrica"}
                            Dim zenich As New tMelvavelOsoba(uow) With {.Meno = "Pavol", .Priezvisko = "Kmeť", .Pohlavie = EcoSun.Data.enumPohlavie.Muž,
                                .DatumNarodenia = New Date(1990, 2, 14), .CirkZbor = zbor}
                            Dim nevesta As New tMelvavelOsoba(uow) With {.Meno = "Anna", .Priezvisko = "Hudecová", .Pohlavie = EcoSun.Data.enumPohlavie.Žena,
                                .DatumNarodenia = New Date(1992, 7, 3), .CirkZbor = zbor}
                            uow.CommitChanges()
                        End Using
                        If Not bMDIMain.Okna.ContainsKey("BarMELVAVELEvidenciaOsobyMelvavel") Then MostikyWinEcosun.Instance.MostikMelvavel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarMELVAVELEvidenciaOsobyMelvavel"}, Nothing))
                        Dim grid As GridMelvavelOsoba = Cakaj(Function() Application.OpenForms.OfType(Of GridMelvavelOsoba)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim osoby = Prvok(Of uPanelGrid)(grid, "uPanelGridOsoby")
                        osoby.GridView.FocusedRowHandle = osoby.GridView.LocateByValue("Priezvisko", "Kmeť")
                        Using KedSaOtvori(Of EditMelvavelSobas)(
                            Sub(f)
                                otvorene.Add(f.GetType().Name)
                                Zadaj(f, "BDateEditDatumKrstu", New Date(2026, 6, 20))
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            Using KedSaOtvori(Of EditVyberSobasiacich)(
                                Sub(f)
                                    otvorene.Add(f.GetType().Name)
                                    Zadaj(f, "BSearchLookUpEditXnoNevesta", f.EditUnitOfWork.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Priezvisko=?", "Hudecová")))
                                    f.BarButtonItemUlozZavri.PerformClick()
                                End Sub)
                                Prvok(Of uPanelGrid)(grid, "UPanelGridSobas").BarButtonItemNovy.PerformClick()
                                Cakaj(Function() If(otvorene.Count = 2 AndAlso Not Application.OpenForms.OfType(Of EditVyberSobasiacich)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                            End Using
                        End Using
                    End Sub)
            End Using
            Assert.Equal({"EditVyberSobasiacich", "EditMelvavelSobas"}, otvorene)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim sobas = New XPCollection(Of tMelvavelSobas)(uow).SingleOrDefault()
                Assert.NotNull(sobas)
                Assert.Equal("Kmeť", sobas.Zenich.Priezvisko)
                ' The bride (Anna Hudecová) takes the groom's surname as the marriage gives it (tMelvavelSobase: Kmeť + ová).
                Assert.Equal("Anna", sobas.Nevesta.Meno)
                Assert.Equal("Kmeťová", sobas.NovePriezviskoNevesty)
                Assert.Equal("Kmeťová", sobas.Nevesta.Priezvisko)
                Assert.Equal(New Date(2026, 6, 20), sobas.DatumSobasu)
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
