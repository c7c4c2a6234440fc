''' <summary>
''' Records of the main kinds go through UnitOfWorkEcoSun as the edit forms save them: the unit of work
''' runs the records' validators (Validacia), then commits; another unit of work reads them back.
''' </summary>
Public Class ZaznamyTesty

    ''' <summary>
    ''' Every rule is checked before commit; on a failure the assertion message carries each
    ''' validation message on its own line, and CommitChanges never runs.
    ''' </summary>
    Private Shared Sub Uloz(uow As UnitOfWorkEcoSun)
        Assert.True(uow.Validacia(eUowValidacia.Všetko), String.Join(vbLf, uow.ZoznamValidacnychSprav))
        uow.CommitChanges()
    End Sub

    <Fact>
    Public Sub OrganizaciaSAdresouSaUlozi()
        ' Each test gets its own T041bProstredie, with fresh SQLite databases in its own temporary
        ' directory and a logged-in administrator; all of it is removed when the Using ends.
        Using p As New T041bProstredie()
            Dim oid As Guid
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim o As New tOrganizacia(uow) With {.Nazov = "Drevo Hron s.r.o.", .ICO = "36012345"}
                ' The address is linked both ways: as the organisation's invoicing address and
                ' through its Organizacia back to the organisation.
                o.FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Hlavná 5", .Mesto = "Zvolen", .PSC = "96001", .Organizacia = o}
                Uloz(uow)
                ' The key is kept before the first unit of work is disposed, so the second one can
                ' load the record by it.
                oid = o.Oid
            End Using
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim o = uow.GetObjectByKey(Of tOrganizacia)(oid)
                Assert.Equal("36012345", o.ICO)
                Assert.Equal("Zvolen", o.FakturacnaAdresa.Mesto)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OrganizaciaBezNazvuJeOdmietnuta()
        Using p As New T041bProstredie()
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim o As New tOrganizacia(uow) With {.ICO = "36012345"}
                ' The rule is built only to get its default message text, which the validator
                ' output must end with.
                Dim pravidlo As New tOrganizaciaValidator.ValidaciaNazov()
                pravidlo.NastavDefaultChybu()

                ' Only validation runs here: nothing is committed, so the rejected organisation
                ' never reaches the database.
                Assert.False(uow.Validacia(eUowValidacia.Všetko))
                Assert.Contains(uow.ZoznamValidacnychSprav, Function(s) s.EndsWith(pravidlo.Sprava))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SkladovaKartaSaUlozi()
        Using p As New T041bProstredie()
            Dim oid As Guid
            Using uow As New UnitOfWorkEcoSun(p.App)
                ' A stock card needs a warehouse and a catalogue item, and the item a VAT rate and
                ' a unit, all saved in this one commit.
                Dim sklad As New tSklad(uow) With {.Cislo = "01", .Nazov = "Hlavný sklad"}
                Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2025, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                Dim mj As New tMJ(uow) With {.Kod = "ks"}
                Dim katalog As New tKatalog(uow) With {.Cislo = "DOSKA-20", .Nazov = "Doska smreková 20 mm", .DphSadzba = dph, .MJ = mj}
                Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "DOSKA-20", .Nazov = "Doska smreková 20 mm"}
                Uloz(uow)
                oid = karta.Oid
            End Using
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim karta = uow.GetObjectByKey(Of tKartaSkladova)(oid)
                Assert.Equal("Doska smreková 20 mm", karta.Nazov)
                Assert.Equal("01", karta.Sklad.Cislo)
                Assert.Equal("DOSKA-20", karta.Katalog.Cislo)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ZamestnanecSaUlozi()
        Using p As New T041bProstredie()
            Dim oid As Guid
            Using uow As New UnitOfWorkEcoSun(p.App)
                ' The employee form switches the payroll checks on (EditKmen2).
                Dim z As New tPamKmen(uow) With {.Meno = "Ján", .Priezvisko = "Kováč", .RodneCislo = "1001010010", .ValidujPam = True}
                ' The birth number passes the same sum the rejected case fails: 10+01+01+00+10 =
                ' 22, which is divisible by 11.
                Uloz(uow)
                oid = z.Oid
            End Using
            Using uow As New UnitOfWorkEcoSun(p.App)
                Assert.Equal("Kováč", uow.GetObjectByKey(Of tPamKmen)(oid).Priezvisko)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ZamestnanecSNekorektnymRodnymCislomJeOdmietnuty()
        Using p As New T041bProstredie()
            Using uow As New UnitOfWorkEcoSun(p.App)
                ' 80+01+01+12+36 is not divisible by 11.
                Dim z As New tPamKmen(uow) With {.Meno = "Ján", .Priezvisko = "Kováč", .RodneCislo = "8001011236", .ValidujPam = True}

                Assert.False(uow.Validacia(eUowValidacia.Všetko))
                ' The birth-number check runs only because ValidujPam is set above.
                Assert.Contains(uow.ZoznamValidacnychSprav, Function(s) s.EndsWith("Nekorektné rodné číslo!"))
            End Using
        End Using
    End Sub
End Class
