Option Strict Off

''' <summary>
''' 014's CRM windows (issue 20), opened in the running main window as a user opens them: the module item "CRM" of the
''' main window switches to the CRM menu (MenuCRM), whose agenda items open the windows registered by InitMdiOknaCRM.
''' </summary>
Public Class CrmOknaTesty

    ''' <summary>
    ''' CRM -> Organizácie opens the organisations' list; Nový opens EditOrganizaciaN. On its first tab the user enters
    ''' the name, the invoicing address (street, city, post code), types the main person's name into the person field
    ''' and a phone number into the phone field (each makes its record, as the fields do for a new value); on the
    ''' "Doplnkové" tab the ID. Uložiť a zavrieť. The organisation is found again in the list, and the database holds it
    ''' with its address (the first address is the postal one too), the person and the number.
    ''' </summary>
    <Fact>
    Public Sub Organizacie_NovaOrganizaciaSAdresouOsobouATelefonom_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim vZozname As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The organisations' IDs are used (the CRM parameters; a new database starts without them).
                        s.AppData.Nastavenia.Global.NepouzivatIDOrganizacie = False
                        Dim grid = OtvorZMenuCRM(okno, "BarCrmAgendyOrganizacie", "GridOrganizaciaN")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridOrganizacia", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditOrganizaciaN)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BTextEditNazov", "Agrofarma Hron s.r.o.")
                                Dim fakturacna = f.Controls.Find("UPanelAdresaFakturacna", True).First()
                                Zadaj(fakturacna, "txtUlica", "Hlavná 5")
                                Zadaj(fakturacna, "cmbMesto", "Brezno")
                                Zadaj(fakturacna, "cmbPSC", "97701")
                                Napis(f.Controls.Find("UPanelOsoba1", True).First(), "lkpOsoba", "Mária Kováčová")
                                Napis(f.Controls.Find("UPanelCisla1", True).First(), "lkpTelefon", "048 611 2233")
                                ' The ID is on the "additional" tab: the user clicks it first.
                                Karta(f, "grpDoplnkove")
                                Zadaj(f, "BTextEditID", "AGROHRON")
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditOrganizaciaN)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' The list shows the new organisation.
                        panel.RefreshGrid()
                        Application.DoEvents()
                        vZozname = Enumerable.Range(0, panel.GridView.RowCount).Any(Function(i) TryCast(panel.GridView.GetRow(i), tOrganizacia)?.Nazov = "Agrofarma Hron s.r.o.")
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the organisation's edit window did not open")
            Assert.True(vZozname, "the organisation is not in the list")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim org = New XPCollection(Of tOrganizacia)(uow).FirstOrDefault(Function(o) o.Nazov = "Agrofarma Hron s.r.o.")
                Assert.NotNull(org)
                Assert.Equal("AGROHRON", org.IdOrganizacie)
                Assert.Equal("Hlavná 5", org.FakturacnaAdresa.Ulica)
                Assert.Equal("Brezno", org.FakturacnaAdresa.Mesto)
                Assert.Equal("97701", org.FakturacnaAdresa.PSC?.Replace(" ", ""))
                Assert.Same(org.FakturacnaAdresa, org.PostovaAdresa)
                Dim osoba = org.Osoby.Cast(Of tOsoba)().Single()
                Assert.Equal("Mária", osoba.Meno)
                Assert.Equal("Kováčová", osoba.Priezvisko)
                Assert.Contains("048 611 2233", New XPCollection(Of tKomunikacneCislo)(uow).Where(Function(c) c.Organizacia IsNot Nothing AndAlso c.Organizacia.Oid = org.Oid).Select(Function(c) c.Cislo))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Starts the program, opens the window of the CRM menu item, presses Nový in
    ''' its panel, lets vypln fill the edit form that opens and presses Uložiť a zavrieť; gives the edit form's type name.
    ''' </summary>
    Friend Shared Function OtvorNovyZMenu(s As EcoSunStart, polozka As String, typOkna As String, panelMeno As String, vypln As Action(Of _frmEditDetail)) As String
        Dim edit As String = Nothing
        Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
            s.Spusti(
                Sub(okno)
                    Dim grid = OtvorZMenuCRM(okno, polozka, typOkna)
                    Dim panel = DirectCast(grid.Controls.Find(panelMeno, True).First(), uPanelGrid)
                    Using KedSaOtvoriEdit(
                        Sub(f)
                            edit = f.GetType.Name
                            vypln(f)
                            f.BarButtonItemUlozZavri.PerformClick()
                        End Sub)
                        panel.BarButtonItemNovy.PerformClick()
                        Cakaj(Function() If(edit IsNot Nothing AndAlso Not Application.OpenForms.OfType(Of Form)().Any(Function(x) x.Visible AndAlso x.GetType.Name = edit), "zatvorene", Nothing))
                    End Using
                End Sub)
        End Using
        Assert.True(edit IsNot Nothing, "no edit window opened from " & typOkna)
        Return edit
    End Function

    ''' <summary>
    ''' The user switches the main window to the CRM module (its module item) and clicks the agenda item of MenuCRM; the
    ''' window of the given type comes up.
    ''' </summary>
    Friend Shared Function OtvorZMenuCRM(okno As frmMDIEcoSunMain, polozka As String, typOkna As String) As Form
        If TypeOf okno.MenuMain IsNot MenuCRM Then
            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_CRM").PerformClick()
        End If
        Assert.IsType(Of MenuCRM)(okno.MenuMain)
        okno.MenuMain.BarManager.Items.First(Function(i) i.Name = polozka).PerformClick()
        Dim f As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = typOkna))
        Assert.True(f IsNot Nothing, typOkna & " did not open from " & polozka & "; open: " & String.Join(", ", Application.OpenForms.OfType(Of Form)().Select(Function(x) x.GetType.Name)))
        Return f
    End Function

    ''' <summary>Types a value into the editor of the form or panel and leaves it (the binding writes it to the record, the editor is validated).</summary>
    Friend Shared Sub Zadaj(f As Control, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
        editor.DoValidate()
    End Sub

    ''' <summary>
    ''' Types text into a lookup that takes a new value (its list has no such row): the text goes into the editor's box
    ''' as the user's keys put it, and the editor is left.
    ''' </summary>
    Friend Shared Sub Napis(f As Control, meno As String, text As String)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        Dim box = DirectCast(editor.InnerControl, ComboBox)
        box.Text = text
        GetType(ComboBox).GetMethod("OnTextUpdate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
        editor.DoValidate()
    End Sub

    ''' <summary>When an edit form (Edit*) is shown, odpoved runs on it.</summary>
    Private Shared Function KedSaOtvoriEdit(odpoved As Action(Of _frmEditDetail)) As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        Dim hotovo As Boolean = False
        AddHandler sledovac.Tick,
            Sub()
                If hotovo Then Return
                Dim f = Application.OpenForms.OfType(Of _frmEditDetail)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType.Name.StartsWith("Edit"))
                If f Is Nothing Then Return
                hotovo = True
                sledovac.Stop()
                odpoved(f)
            End Sub
        sledovac.Start()
        Return sledovac
    End Function

    ''' <summary>Selects the tab page of the form's layout, as the user clicks its header (the page's editors come up).</summary>
    Friend Shared Sub Karta(f As Form, stranka As String)
        For Each lc In Vsetky(f).OfType(Of DevExpress.XtraLayout.LayoutControl)()
            Dim strana = lc.Items.OfType(Of DevExpress.XtraLayout.LayoutGroup)().FirstOrDefault(Function(i) i.Name = stranka)
            If strana Is Nothing Then Continue For
            lc.Items.OfType(Of DevExpress.XtraLayout.TabbedGroup)().First(Function(t) t.TabPages.Contains(strana)).SelectedTabPage = strana
            Application.DoEvents()
            Return
        Next
        Assert.Fail("no tab " & stranka)
    End Sub

    Friend Shared Function Vsetky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Vsetky(x)))
    End Function

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
    Friend Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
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
