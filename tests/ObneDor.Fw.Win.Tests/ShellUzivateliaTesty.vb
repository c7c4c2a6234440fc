''' <summary>Users, stand-ins and locks (issue 4, item 2), on a logged-in SQLite environment.</summary>
Public Class ShellUzivateliaTesty

    ''' <summary>A user with a stand-in (Zastupovanie) logs in with the stand-in's password, and the login is marked as substitution.</summary>
    <Fact>
    Public Sub Zastupovanie_HesloZastupujucehoPrihlasiAkoZastupovanie()
        Using p As New ShellProstredie()
            Assert.True(p.AppWin.PrihlasenieUzivatela(p.AppWin, True))
            Dim uow As New UnitOfWorkSun(p.AppData)
            Dim zastupca As New tUzivatel(uow) With {.LoginMeno = "Zastupca", .Heslo = "zh"}
            Dim uzivatel As New tUzivatel(uow) With {.LoginMeno = "Dovolenka", .Heslo = "dh", .Zastupujuci = zastupca}
            uow.CommitChanges()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(Zastupovanie.JeZastupovanyInymUzivatelom(uzivatel))
            Assert.True(sprava.ZistiCiJeHesloOK(False, "zh", uzivatel))
            Assert.True(sprava.JeZastupovanie)
            Assert.False(sprava.ZistiCiJeHesloOK(False, "iné", uzivatel))
        End Using
    End Sub

    ''' <summary>ZamokWin locks a record for this user; unlocking frees it. (The user's own record is locked by the log-in itself.)</summary>
    <Fact>
    Public Sub Zamok_ZamkniAOdomkni()
        Using p As New ShellProstredie()
            Assert.True(p.AppWin.PrihlasenieUzivatela(p.AppWin, True))
            Dim srdce = p.SpustiSrdce()
            Dim uow As New UnitOfWorkSun(p.AppData)
            Dim zaznam As New tUzivatel(uow) With {.LoginMeno = "Zamykany"}
            uow.CommitChanges()
            Dim zamok As tZamok = Nothing
            Assert.False(ZamokData.JeZamknuty(GetType(tUzivatel), zaznam.Oid, zamok, p.AppData))
            Assert.True(ZamokWin.Zamkni(zaznam, p.AppData))
            Assert.True(ZamokData.JeZamknuty(GetType(tUzivatel), zaznam.Oid, zamok, p.AppData))
            Assert.Equal(p.AppData.AktualnyUzivatel.Oid, zamok.Uzivatel.Oid)
            Assert.True(ZamokWin.Odomkni(GetType(tUzivatel), zaznam.Oid, p.AppData))
            Assert.False(ZamokData.JeZamknuty(GetType(tUzivatel), zaznam.Oid, zamok, p.AppData))
            srdce.Koniec(p.AppData)
        End Using
    End Sub

    ''' <summary>
    ''' GridZamky as the MDI window's System menu opens it lists the locks; its button that releases the
    ''' locks of users no longer alive removes a lock whose user sends no heartbeat.
    ''' </summary>
    <Fact>
    Public Sub GridZamky_UkazeZamokAUvolniNezivy()
        Using p As New ShellProstredie()
            p.PrihlasSNastaveniamiUzivatela()
            Dim srdce = p.SpustiSrdce()
            Dim uow As New UnitOfWorkSun(p.AppData)
            Dim iny As New tUzivatel(uow) With {.LoginMeno = "Iny"}
            Dim cudzi As New tUzivatel(uow) With {.LoginMeno = "ZamknutyInym"}
            Dim moj As New tUzivatel(uow) With {.LoginMeno = "ZamknutyMnou"}
            Dim zamokInych As New tZamok(uow) With {.Tabulka = GetType(tUzivatel).Name, .ObjektOid = cudzi.Oid, .Uzivatel = iny, .Instancia = Guid.NewGuid(), .DatumCas = Now, .sPcName = "INY-PC"}
            uow.CommitChanges()
            Assert.True(ZamokWin.Zamkni(moj, p.AppData))

            Using f As New GridZamky(p.AppWin)
                f.Show()
                Application.DoEvents()
                Dim view = DirectCast(Prvok(Of DevExpress.XtraGrid.GridControl)(f, "GridControlZamky").MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                Dim objekty = Function() Enumerable.Range(0, view.RowCount).Select(Function(i) CType(view.GetRowCellValue(i, "ObjektOid"), Guid)).ToList()
                Assert.Contains(cudzi.Oid, objekty())
                Assert.Contains(moj.Oid, objekty())
                Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                Assert.DoesNotContain(cudzi.Oid, objekty())
                Assert.Contains(moj.Oid, objekty())
                f.Close()
            End Using
            Dim zamok As tZamok = Nothing
            Assert.True(ZamokData.JeZamknuty(GetType(tUzivatel), moj.Oid, zamok, p.AppData))
            srdce.Koniec(p.AppData)
        End Using
    End Sub
End Class
