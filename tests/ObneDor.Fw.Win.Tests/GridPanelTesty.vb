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

    ''' <summary>Filter by the focused cell's value keeps only the rows with that value (a fresh environment's grid
    ''' holds the key column only); cancelling the filter brings all rows back.</summary>
    <Fact>
    Public Sub Grid_FilterPodlaHodnoty()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            NaKrajoch(p, {"Nitriansky", "Košický", "Trnavský"},
                Sub(f, panel)
                    Dim v = panel.GridView
                    v.FocusedColumn = v.Columns("Oid")
                    v.FocusedRowHandle = 1
                    Dim vybrany = CStr(v.GetRowCellValue(1, "Kraj"))
                    Klik(panel, "BarButtonItemFilterHodnota")
                    Assert.Equal({vybrany}, Riadky(panel, "Kraj"))
                    Klik(panel, "BarButtonItemZrusitFilter")
                    Assert.Equal(3, v.RowCount)
                End Sub)
        End Using
    End Sub
End Class
