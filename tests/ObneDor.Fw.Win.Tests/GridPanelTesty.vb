''' <summary>The generic grid panel uPanelGrid (issue 5): a code list opened as the program opens it
''' (AplikaciaWin.ZobrazGridZaTypTabuly -> frmVyberZGridu with its uPanelGrid), on a logged-in SQLite environment.</summary>
Public Class GridPanelTesty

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
End Class
