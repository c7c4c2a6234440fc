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
                End Using
            End Using
            Assert.Equal({"TextEditKraj", "TextEditKrajKod"}, editory)
            Dim ulozeny = New UnitOfWorkSun(p.AppData).FindObject(Of tKraj)(CriteriaOperator.Parse("KrajKod = ?", "ZA"))
            Assert.Equal("Žilinský", ulozeny.Kraj)
            Assert.Equal({"Žilinský"}, videne)
        End Using
    End Sub
End Class
