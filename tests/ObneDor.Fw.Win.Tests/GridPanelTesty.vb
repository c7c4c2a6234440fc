''' <summary>The generic grid panel uPanelGrid (issue 5): a code list opened as the program opens it
''' (AplikaciaWin.ZobrazGridZaTypTabuly -> frmVyberZGridu with its uPanelGrid), on a logged-in SQLite environment.</summary>
Public Class GridPanelTesty

    ''' <summary>Types into an editor of the form and leaves it (its value goes to the bound record).</summary>
    Friend Shared Sub Napis(f As Form, editor As String, text As String)
        Dim e = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, editor)
        e.Text = text
        e.DoValidate()
    End Sub

    ''' <summary>The code list of regions opens in the generic picker; its grid shows the stored rows.</summary>
    <Fact>
    Public Sub Ciselnik_GridUkazeZaznamy()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim uow As New UnitOfWorkSun(p.AppData)
            Dim k1 As New tKraj(uow) With {.Kraj = "Bratislavský", .KrajKod = "BA"}
            Dim k2 As New tKraj(uow) With {.Kraj = "Košický", .KrajKod = "KE"}
            uow.CommitChanges()
            Dim videne As New List(Of String)
            Using KedSaOtvori(Of frmVyberZGridu)(
                Sub(f)
                    Dim panel = Prvok(Of uPanelGrid)(f, "UPanelGridVyber")
                    For i = 0 To panel.GridView.RowCount - 1
                        videne.Add(CStr(panel.GridView.GetRowCellValue(i, "Kraj")))
                    Next
                    f.Close()
                End Sub)
                AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tKraj), EditMod.Oprava)
                Application.DoEvents() ' a close the dialog posted must not reach the next window that gets its handle (Mono reuses them)
            End Using
            Assert.Equal({"Bratislavský", "Košický"}, videne.OrderBy(Function(x) x).ToArray())
        End Using
    End Sub

    ''' <summary>New in the code-list grid opens the generic code-list form (frmEditCiselnik) with an editor per
    ''' field; what is typed there and saved is stored and shows in the grid (edit forms modal, the user's setting).</summary>
    <Fact>
    Public Sub Ciselnik_NovyZaznamCezEditCiselnik()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            p.AppData.NastaveniaFw.Uzivatel.ModalneEditFormy = True
            Dim videne As New List(Of String)
            Dim editory As New List(Of String)
            Dim picker As frmVyberZGridu = Nothing
            Dim panel As uPanelGrid = Nothing
            Using KedSaOtvori(Of frmEditCiselnik)(
                Sub(f)
                    editory.AddRange(f.Controls.Find("TextEditKraj", True).Concat(f.Controls.Find("TextEditKrajKod", True)).Select(Function(c) c.Name))
                    Napis(f, "TextEditKraj", "Žilinský")
                    Napis(f, "TextEditKrajKod", "ZA")
                    f.BarButtonItemUlozZavri.PerformClick()
                End Sub)
                Using KedSaOtvori(Of frmVyberZGridu)(
                    Sub(f)
                        picker = f
                        panel = Prvok(Of uPanelGrid)(f, "UPanelGridVyber")
                        panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = "BarButtonItemNovy").PerformClick()
                        For i = 0 To panel.GridView.RowCount - 1
                            videne.Add(CStr(panel.GridView.GetRowCellValue(i, "Kraj")))
                        Next
                        f.Close()
                    End Sub)
                    AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tKraj), EditMod.Oprava)
                    Application.DoEvents()
                End Using
            End Using
            Assert.Equal({"TextEditKraj", "TextEditKrajKod"}, editory)
            Dim ulozeny = New UnitOfWorkSun(p.AppData).FindObject(Of tKraj)(CriteriaOperator.Parse("KrajKod = ?", "ZA"))
            Assert.Equal("Žilinský", ulozeny.Kraj)
            Assert.Equal({"Žilinský"}, videne)
        End Using
    End Sub

    ''' <summary>Opens the region code list in the generic picker over the given rows and runs the check on its grid panel.</summary>
    Friend Shared Sub NaKrajoch(p As ShellProstredie, kraje As String(), co As Action(Of frmVyberZGridu, uPanelGrid))
        Dim uow As New UnitOfWorkSun(p.AppData)
        For Each k In kraje
            Dim kraj As New tKraj(uow) With {.Kraj = k, .KrajKod = k.Substring(0, 2).ToUpper()}
        Next
        uow.CommitChanges()
        Dim chyba As Exception = Nothing
        Using KedSaOtvori(Of frmVyberZGridu)(
            Sub(f)
                Try
                    co(f, Prvok(Of uPanelGrid)(f, "UPanelGridVyber"))
                Catch ex As Exception
                    chyba = ex
                End Try
                If Not f.IsDisposed Then f.Close()
            End Sub)
            AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tKraj), EditMod.Oprava)
            Application.DoEvents()
        End Using
        If chyba IsNot Nothing Then Throw New Exception("check on the grid failed", chyba)
    End Sub

    Friend Shared Function Riadky(panel As uPanelGrid, pole As String) As String()
        Return Enumerable.Range(0, panel.GridView.RowCount).Select(Function(i) CStr(panel.GridView.GetRowCellValue(i, pole))).ToArray()
    End Function

    Friend Shared Sub Klik(panel As uPanelGrid, polozka As String)
        panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = polozka).PerformClick()
    End Sub

    ''' <summary>Filter by the focused cell's value keeps only the rows with that value; cancelling the filter
    ''' brings all rows back.</summary>
    <Fact>
    Public Sub Grid_FilterPodlaHodnoty()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                Sub(f, panel)
                    Dim v = panel.GridView
                    v.FocusedColumn = v.Columns("Kraj")
                    v.FocusedRowHandle = 1
                    Dim vybrany = CStr(v.GetRowCellValue(1, "Kraj"))
                    Klik(panel, "BarButtonItemFilterHodnota")
                    Assert.Equal({vybrany}, Riadky(panel, "Kraj"))
                    Klik(panel, "BarButtonItemZrusitFilter")
                    Assert.Equal(3, v.RowCount)
                End Sub)
        End Using
    End Sub

    ''' <summary>Bulk change of the record owner (_frmHromadnaZmena through HromadnaZmenaVlastnikZaznamu, the
    ''' grid's Owner item, with the owner-change right a product registers): the owner picked is written to the
    ''' selected row only.</summary>
    <Fact>
    Public Sub Grid_HromadnaZmenaVlastnika()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Using uow As New UnitOfWorkSun(p.AppData)
                Opravnenie.VytvorTypOpravnenia(uow, eAplikaciaTyp.Data, "ZmenaVlastnikaZaznamu", "Zmena vlastníka záznamu", "Systém", ePristup.Povolené)
                uow.CommitChanges()
            End Using
            Call New Konverzie(p.AppData, EcoSpustit.Vsetko).PoNaplnenieDatPoPoradi(True)
            p.AppData.NacitajOpravnenieAktualnehoUzivatela(False)
            Dim druhy As Guid
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim u As New tUzivatel(uow) With {.LoginMeno = "Druhy"}
                uow.CommitChanges()
                druhy = u.Oid
            End Using
            Dim vybrany As String = Nothing
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) If(b = MessageBoxButtons.YesNo OrElse b = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
            Try
                NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                    Sub(f, panel)
                        panel.GridView.FocusedRowHandle = 1
                        panel.GridView.SelectRow(1)
                        vybrany = CStr(panel.GridView.GetRowCellValue(1, "Kraj"))
                        Using KedSaOtvori(Of HromadnaZmenaVlastnikZaznamu)(
                            Sub(h)
                                Prvok(Of ucZmenaLookUp)(h, "UcZmenaLookUpStav").Editor.EditValue = panel.Uow.GetObjectByKey(Of tUzivatel)(druhy)
                                Prvok(Of Button)(h, "BSimpleButtonZapisat").PerformClick()
                            End Sub)
                            Klik(panel, "BarButtonItemVlastnik")
                        End Using
                    End Sub)
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            Dim vlastnici = New XPCollection(Of tKraj)(New UnitOfWorkSun(p.AppData)).ToDictionary(Function(k) k.Kraj, Function(k) k.VlastnikZaznamu)
            Assert.Equal({vybrany}, vlastnici.Where(Function(kv) kv.Value = druhy).Select(Function(kv) kv.Key).ToArray())
        End Using
    End Sub

    ''' <summary>Opens the table list (GridListOfTablesN, the "Zoznam tabuliek" window a product's menu opens, with the
    ''' table-management right), focuses the given table and runs the check on the window and its panel.</summary>
    Private Shared Sub VZozname(p As ShellProstredie, tabulka As String, co As Action(Of GridListOfTablesN, List(Of String), Action(Of String)))
        Using uow As New UnitOfWorkSun(p.AppData)
            uow.GetObjectByKey(Of tUzivatel)(p.AppData.AktualnyUzivatel.Oid).NastavOpravnenie("SpravaTabuliek", ePristup.Povolené)
            uow.CommitChanges()
        End Using
        p.AppData.NacitajOpravnenieAktualnehoUzivatela(False)
        Dim tabulky As New List(Of String)
        Using okno As New GridListOfTablesN(p.AppWin)
            okno.Show()
            Application.DoEvents()
            Dim strom = Prvok(Of DevExpress.XtraTreeList.TreeList)(okno, "BTreeList1")
            For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In strom.Nodes
                Dim t = TryCast(strom.GetRow(n.Id), tZoznamTabuliek)
                If t IsNot Nothing Then tabulky.Add(t.Tabulka)
                If t IsNot Nothing AndAlso t.Tabulka = tabulka Then strom.FocusedNode = n
            Next
            Dim panel = Prvok(Of upanelfreeListOfTables)(okno, "UpanelfreeListOfTables1")
            Dim klik As Action(Of String) = Sub(polozka) CType(CType(panel, Object).BBarManager1, DevExpress.XtraBars.BarManager).Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = polozka).PerformClick()
            co(okno, tabulky, klik)
            Application.DoEvents()
            okno.Close()
        End Using
    End Sub

    ''' <summary>The table list lists the environment's tables; Data on a table opens its grid with its rows.</summary>
    <Fact>
    Public Sub ZoznamTabuliek_DataOtvoriGridTabulky()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim uowK As New UnitOfWorkSun(p.AppData)
            Dim k1 As New tKraj(uowK) With {.Kraj = "Prešovský", .KrajKod = "PO"}
            uowK.CommitChanges()
            Dim tabulky As List(Of String) = Nothing
            Dim videne As New List(Of String)
            VZozname(p, "tKraj",
                Sub(okno, zoznam, klik)
                    tabulky = zoznam
                    Using KedSaOtvori(Of frmVyberZGridu)(
                        Sub(f)
                            videne.AddRange(Riadky(Prvok(Of uPanelGrid)(f, "UPanelGridVyber"), "Kraj"))
                            f.Close()
                        End Sub)
                        klik("BarButtonItemData1")
                    End Using
                End Sub)
            Assert.Contains("tKraj", tabulky)
            Assert.Contains("tUzivatel", tabulky)
            Assert.Equal({"Prešovský"}, videne)
        End Using
    End Sub

    ''' <summary>Columns on a table of the list open the column definition (DefinovanieStlpcov with its column tree
    ''' uPanelTreeStlpce), which offers the table class's fields.</summary>
    <Fact>
    Public Sub ZoznamTabuliek_DefinovanieStlpcovPonukaPolia()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim polia As New List(Of String)
            VZozname(p, "tKraj",
                Sub(okno, zoznam, klik)
                    Using KedSaOtvori(Of DefinovanieStlpcov)(
                        Sub(d)
                            Dim strom = Prvok(Of DevExpress.XtraTreeList.TreeList)(d, "BTreeList1")
                            Dim zber As Action(Of DevExpress.XtraTreeList.Nodes.TreeListNodes) = Nothing
                            zber = Sub(uzly)
                                       For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In uzly
                                           polia.Add(CStr(n.GetValue(0)))
                                           zber(n.Nodes)
                                       Next
                                   End Sub
                            zber(strom.Nodes)
                            d.Close()
                        End Sub)
                        ' The user right-clicks the table's row and picks Columns in its menu.
                        Dim strom = Prvok(Of DevExpress.XtraTreeList.TreeList)(okno, "BTreeList1")
                        Dim riadok = strom.Controls.OfType(Of TreeView)().First().Nodes.Cast(Of TreeNode)().First(Function(t) t.Tag Is strom.FocusedNode)
                        Dim menu As New DevExpress.XtraTreeList.Menu.TreeListMenu(strom)
                        Dim bod = New Point(riadok.Bounds.Left + 5, riadok.Bounds.Top + 2)
                        Prvok(Of upanelfreeListOfTables)(okno, "UpanelfreeListOfTables1").ZobrazPopupMenu(strom, New DevExpress.XtraTreeList.PopupMenuShowingEventArgs(menu, bod, True))
                        menu.Items.Cast(Of DevExpress.Utils.Menu.DXMenuItem)().First(Function(i) Equals(i.Tag, 7)).GenerateClickEvent()
                    End Using
                End Sub)
            Assert.Contains("Kraj", polia)
            Assert.Contains("KrajKod", polia)
        End Using
    End Sub
End Class
