''' <summary>The record-choice pickers FormVyberZGridu* (issue 5): opened as their callers open them, a choice
''' picked and confirmed, and what the caller reads back.</summary>
Public Class VyberZGriduTesty

    ''' <summary>Which of the framework's choices (current, X, V/range, custom, all) the picker's combo offers.</summary>
    Private Shared Function Ponuka(combo As bImageComboBoxEdit) As Integer()
        Dim ponuknute = combo.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.ImageComboBoxItem)().Select(Function(i) CInt(i.Value)).ToList()
        Return {0, 1, 2, 5, 6}.Where(AddressOf ponuknute.Contains).ToArray()
    End Function

    ''' <summary>When the picker T shows, records what it offers, picks the choice (and whatever else vyplnit sets)
    ''' and presses its OK button.</summary>
    Private Shared Function Vyber(Of T As bXtraForm)(combo As Func(Of T, bImageComboBoxEdit), volba As eTypVyberu, ponuka As List(Of Integer), Optional vyplnit As Action(Of T) = Nothing) As Timer
        Return KedSaUkaze(Of T)(
            Sub(f)
                ponuka.AddRange(VyberZGriduTesty.Ponuka(combo(f)))
                combo(f).EditValue = volba
                vyplnit?.Invoke(f)
                Prvok(Of Button)(f, "btnOK").PerformClick()
            End Sub)
    End Function

    ''' <summary>uPanelGrid.DajOznacene (the grid's record choice a product's action asks for): FormVyberZGridu offers
    ''' the current, the X-marked and - asked for - all records; all gives every row of the grid, current the selected one.</summary>
    <Fact>
    Public Sub FormVyberZGridu_DajOznaceneZGridu()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim ponuka As New List(Of Integer)
            Dim vsetky As String() = Nothing, oznacene As String() = Nothing
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                Sub(f, panel)
                    Using Vyber(Of FormVyberZGridu)(Function(v) v.BLookUpEditTypVyberu, eTypVyberu.Vsetky_zaznamy, ponuka)
                        vsetky = panel.DajOznacene("Výber krajov", "OK", pouziAjVolbuVsetky:=True).Cast(Of tKraj)().Select(Function(k) k.Kraj).ToArray()
                    End Using
                    panel.GridView.ClearSelection()
                    Dim riadok = Array.IndexOf(GridPanelTesty.Riadky(panel, "Kraj"), "Trnavský")
                    panel.GridView.FocusedRowHandle = riadok
                    panel.GridView.SelectRow(riadok)
                    Using Vyber(Of FormVyberZGridu)(Function(v) v.BLookUpEditTypVyberu, eTypVyberu.Aktualny_Zaznam, New List(Of Integer))
                        oznacene = panel.DajOznacene("Výber krajov", "OK", pouziAjVolbuVsetky:=True).Cast(Of tKraj)().Select(Function(k) k.Kraj).ToArray()
                    End Using
                End Sub)
            Assert.Equal({0, 1, 6}, ponuka.OrderBy(Function(x) x).ToArray())
            Assert.Equal({"Košický", "Nitriansky", "Trnavský"}, vsetky.OrderBy(Function(x) x).ToArray())
            Assert.Equal({"Trnavský"}, oznacene)
        End Using
    End Sub

    ''' <summary>FormVyberZGridu2 as the invoice generation opens it (the panel's unit of work, all records offered,
    ''' a date and the document types whose code starts with 2): the choice goes to uPanelGrid.DajOznacene, and the
    ''' date and document type picked come back.</summary>
    <Fact>
    Public Sub FormVyberZGridu2_DatumATypDokladu()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim t1 As New tFirmaVFP(uow) With {.Kod = "201", .Nazov = "Faktúra"}
                Dim t2 As New tFirmaVFP(uow) With {.Kod = "301", .Nazov = "Dobropis"}
                uow.CommitChanges()
            End Using
            Dim ponuka As New List(Of Integer), typy As String() = Nothing
            Dim vybrane As String() = Nothing, datum As Date, typ As tFirmaVFP = Nothing
            GridPanelTesty.NaKrajoch(p, {"Nitriansky", "Košický"},
                Sub(f, panel)
                    Dim frm As New FormVyberZGridu2(panel.Uow, p.AppWin, f, "Generovanie faktúr vystavených", "Generovať", False, False, True, False, eTypVyberu.Oznacene, Date.Today, GetType(tFirmaVFP), 2)
                    Using Vyber(Of FormVyberZGridu2)(Function(v) v.BLookUpEditTypVyberu, eTypVyberu.Vsetky_zaznamy, ponuka,
                        Sub(v)
                            Dim lookup = Prvok(Of bLookUpEditXpc)(v, "BLookUpTypDokladu")
                            Dim zoznam = CType(lookup.Properties.DataSource, IEnumerable).Cast(Of tFirmaVFP)().ToList()
                            typy = zoznam.Select(Function(t) t.Kod).ToArray()
                            lookup.EditValue = zoznam.First()
                            Prvok(Of bDateEdit)(v, "BDateEdit1").EditValue = New Date(2026, 3, 31)
                        End Sub)
                        Assert.Equal(DialogResult.OK, frm.ShowDialog())
                    End Using
                    vybrane = panel.DajOznacene(CType(frm.BLookUpEditTypVyberu.EditValue, eTypVyberu), Nothing).Cast(Of tKraj)().Select(Function(k) k.Kraj).ToArray()
                    datum = frm.DatumDokl
                    typ = TryCast(frm.VybranyTypDokladu, tFirmaVFP)
                    frm.Dispose()
                End Sub)
            Assert.Equal({0, 1, 6}, ponuka.OrderBy(Function(x) x).ToArray())
            Assert.Equal({"201"}, typy)
            Assert.Equal({"Košický", "Nitriansky"}, vybrane.OrderBy(Function(x) x).ToArray())
            Assert.Equal(New Date(2026, 3, 31), datum)
            Assert.Equal("201", typ?.Kod)
        End Using
    End Sub

    ''' <summary>The two choices of the general ledger (a product's panel): FormVyberZGriduPoznamka (notes from the
    ''' previous year: all records added, overwrite asked) and FormVyberZGriduSkutStav (actual balance: all records,
    ''' a date) give back the choice and the values set.</summary>
    <Fact>
    Public Sub FormVyberZGriduPoznamkaASkutStav()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim ponukaP As New List(Of Integer), ponukaS As New List(Of Integer)
            Using rodic As New Form()
                Using lform As New FormVyberZGriduPoznamka(p.AppWin, rodic, "Načítať poznámku z predchádzajúceho roka", "OK", False, False, False, False, eTypVyberu.Aktualny_Zaznam)
                    lform.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Vsetky_zaznamy)
                    lform.BLookUpEditTypVyberu.PremenujItem(New [Enum]() {eTypVyberu.Vsetky_zaznamy}, New String() {"Všetky záznamy"})
                    Using Vyber(Of FormVyberZGriduPoznamka)(Function(v) v.BLookUpEditTypVyberu, eTypVyberu.Vsetky_zaznamy, ponukaP, Sub(v) v.BCheckEditPrepisatUdaje.Checked = True)
                        Assert.Equal(DialogResult.OK, lform.ShowDialog())
                    End Using
                    Assert.Equal(eTypVyberu.Vsetky_zaznamy, CType(lform.BLookUpEditTypVyberu.EditValue, eTypVyberu))
                    Assert.True(lform.BCheckEditPrepisatUdaje.Checked)
                End Using
                Using lform As New FormVyberZGriduSkutStav(p.AppWin, rodic, "Načítať skutočný stav", "OK", False, False, False, False, eTypVyberu.Aktualny_Zaznam)
                    lform.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Vsetky_zaznamy)
                    lform.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Aktualny_Zaznam)
                    lform.BLookUpEditTypVyberu.PremenujItem(New [Enum]() {eTypVyberu.Vsetky_zaznamy, eTypVyberu.Aktualny_Zaznam}, New String() {"Všetky záznamy", "Aktuálny záznam"})
                    Using Vyber(Of FormVyberZGriduSkutStav)(Function(v) v.BLookUpEditTypVyberu, eTypVyberu.Vsetky_zaznamy, ponukaS, Sub(v) v.BDateEdit1.EditValue = New Date(2026, 6, 30))
                        Assert.Equal(DialogResult.OK, lform.ShowDialog())
                    End Using
                    Assert.Equal(eTypVyberu.Vsetky_zaznamy, CType(lform.BLookUpEditTypVyberu.EditValue, eTypVyberu))
                    Assert.Equal(New Date(2026, 6, 30), CDate(lform.BDateEdit1.EditValue))
                End Using
            End Using
            Assert.Equal({0, 1, 6}, ponukaP.OrderBy(Function(x) x).ToArray())
            Assert.Contains(6, ponukaS)
            Assert.Contains(0, ponukaS)
        End Using
    End Sub

End Class
