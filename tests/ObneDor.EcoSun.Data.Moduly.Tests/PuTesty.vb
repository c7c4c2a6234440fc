Imports ObneDor.EcoSun.Data.Pu

''' <summary>
''' Double-entry accounting (038): the general ledger (HlavnaKnihaData, 012's recount), the check of the ledger
''' and the accounts receivable/payable against the journal (KontrolaSaldoHkData/KontrolaSaldoHk, 012
''' FormKontrolaSaldoHk) and the year-end closing (RocnaUzavierkaPu, 012 FormRocnaPu), over posted journal entries.
''' Each test has accounts of its own (the environment is shared).
''' </summary>
<Collection("Moduly")>
Public Class PuTesty
    Private ReadOnly m As ModulyProstredie

    Public Sub New(m As ModulyProstredie)
        Me.m = m
    End Sub

    Private Shared Function Ucet(uow As UnitOfWorkEcoSun, cislo As String, typ As eTypUctu, Optional saldo As Boolean = False) As tUcetAnalytika
        ' InTransaction: an account made earlier in the same unit of work (not yet committed) is found too.
        Dim u = CType(uow.FindObject(PersistentCriteriaEvaluationBehavior.InTransaction, GetType(tUcetAnalytika), CriteriaOperator.Parse("Ucet = ?", cislo)), tUcetAnalytika)
        If u Is Nothing Then u = New tUcetAnalytika(uow) With {.Ucet = cislo, .Nazov = "Účet " & cislo, .Typ = typ, .Saldo = saldo}
        Return u
    End Function

    ''' <summary>The closing accounts in the accounting settings, as the user sets them (the same for every test).</summary>
    Private Sub NastavUctyZavierky()
        Using uow As New UnitOfWorkEcoSun(m.App)
            Dim n = uow.FindObject(Of tNastaveniaPuGlobal)(Nothing)
            If n Is Nothing Then n = New tNastaveniaPuGlobal(uow)
            n.UcetHV = Ucet(uow, "710000", eTypUctu.Nedefinovaný)
            n.UcetSuvahovyKonecny = Ucet(uow, "702000", eTypUctu.Nedefinovaný)
            n.UcetSuvahovyZaciatocny = Ucet(uow, "701000", eTypUctu.Nedefinovaný)
            n.UcetSchvalovanieHV = Ucet(uow, "431000", eTypUctu.Pasívny)
            Dim id = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ?", "ID"))
            n.DruhDokladuUzatvDavka = id
            n.DruhDokladuOtvDavka = id
            ' The home currency in the global settings (the check reads it).
            Dim g = uow.FindObject(Of tNastaveniaEcoSunGlobal)(Nothing)
            If g IsNot Nothing AndAlso g.DomacaMena Is Nothing Then g.DomacaMena = uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny = ?", "EUR"))
            uow.CommitChanges()
        End Using
        m.App.Nastavenia.GlobalPu.DeepReloadBezKolekcii()
    End Sub

    ''' <summary>
    ''' Posts in March: an invoice (311 MD 120 / 602 Dal 100, 343 Dal 20) and a cash expense (501 MD 50 / 211 Dal 50);
    ''' an unposted document (311 MD 999) that the ledger leaves out.
    ''' </summary>
    Private Sub Zauctuj(koncovka As String)
        Using uow As New UnitOfWorkEcoSun(m.App)
            Dim rok = CInt(m.App.ROT.AppRok.Rok)
            Dim id = uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ?", "ID"))
            Dim zapisy = {({"311" & koncovka, "120", "0"}), ({"602" & koncovka, "0", "100"}), ({"343" & koncovka, "0", "20"}),
                          ({"501" & koncovka, "50", "0"}), ({"211" & koncovka, "0", "50"})}
            Dim typy As New Dictionary(Of String, eTypUctu) From {{"311", eTypUctu.Aktívny}, {"602", eTypUctu.Výnosový}, {"343", eTypUctu.Pasívny}, {"501", eTypUctu.Nákladový}, {"211", eTypUctu.Aktívny}}
            For Each zauctovany In {True, False}
                Dim doklad As New tDennikDoklad(uow) With {.DruhDokladu = id, .ObdobieMesiac = 3, .Zauctovane = zauctovany, .CisloDokladu = If(zauctovany, 1, 2)}
                For Each z In If(zauctovany, zapisy, {({"311" & koncovka, "999", "0"})})
                    Dim pol As New tDennik(uow) With {.DennikDoklad = doklad, .Datum = New Date(rok, 3, 15), .ObdobieMesiac = 3,
                        .Ucet = Ucet(uow, z(0), typy(z(0).Substring(0, 3)), z(0).StartsWith("311")), .MaDat = CDec(z(1)), .Dal = CDec(z(2))}
                Next
            Next
            uow.CommitChanges()
        End Using
    End Sub

    Private Shared Function Kniha(uow As UnitOfWorkEcoSun, cislo As String) As tHlavnaKniha
        Return uow.FindObject(Of tHlavnaKniha)(CriteriaOperator.Parse("Ucet.Ucet = ?", cislo))
    End Function

    <Fact>
    Public Sub HlavnaKnihaAKontrolaSaldaZoZauctovanychZapisov()
        NastavUctyZavierky()
        Zauctuj("100")

        Call New HlavnaKnihaData(m.App).Generuj()

        Using uow As New UnitOfWorkEcoSun(m.App)
            Dim diag = String.Join("; ", New XPCollection(Of tDennik)(uow).Where(Function(d) d.Ucet IsNot Nothing AndAlso d.Ucet.Ucet = "311100").Select(Function(d) $"{d.ObdobieMesiac}/{d.MaDat}/{d.DennikDoklad?.Zauctovane}/{d.DennikDoklad?.ObdobieMesiac}")) &
                " | " & String.Join(",", Enumerable.Range(0, 13).Select(Function(i) CStr(Kniha(uow, "311100").GetMemberValue("MaDat" & i.ToString("00")))))
            Assert.True(120D = Kniha(uow, "311100").MaDat03, diag)
            Assert.Equal(120D, Kniha(uow, "311100").OkStav12)
            Assert.Equal(100D, Kniha(uow, "602100").Dal03)
            Assert.Equal(50D, Kniha(uow, "211100").Dal03)

            ' The check: the receivable of 120 is in the journal and the ledger, but no invoice stands behind it in the saldo.
            Dim param As New KontrolaSaldoHk.Parametre With {.Rok = m.App.ROT.AppRok, .ObdobieOd = 0, .ObdobieDo = 12, .MaskaUctu = "311100"}
            Dim vysledok = KontrolaSaldoHk.Vypocitaj(KontrolaSaldoHkData.Nacitaj(uow, param), param)
            Dim riadky = vysledok.Suhrn.Rows.Cast(Of DataRow)().Where(Function(r) CStr(r("Účet")) = "311100").ToList()
            Dim marec = Assert.Single(riadky, Function(r) CInt(r("Obdobie")) = 3)
            ' The check reads every journal row, posted or not (the unposted 999 too); the stored ledger holds the posted 120.
            Assert.Equal(1119D, CDec(marec("Denník MD")))
            Assert.Equal(0D, CDec(marec("Saldo MD")))
            Assert.Equal(120D, CDec(marec("HK MD")))
            Assert.True(CBool(marec("Rozdiel")))
        End Using
    End Sub

    <Fact>
    Public Sub RocnaUzavierkaPrenesieZostatkyDoDalsiehoRoka()
        NastavUctyZavierky()
        Zauctuj("200")
        Call New HlavnaKnihaData(m.App).Generuj()
        Dim rokZ = m.App.ROT.AppRok.Rok
        Dim rokDo = (CInt(rokZ) + 1).ToString()

        ' 014 FormRocna: the next year's record (PreverExistenciuRoku), its data as 036 SpolocneAppWin.GenerujAppWin
        ' makes it (a clone of the data on the next year's tables, converted when they are new).
        Using uow As New UnitOfWorkEcoSun(m.App)
            If uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", rokDo)) Is Nothing Then
                Dim novy As New tUctovnyRok(uow) With {.Nazov = rokDo, .Zaciatok = m.App.ROT.AppRok.RokuZaciatok.AddYears(1), .Koniec = m.App.ROT.AppRok.RokuKoniec.AddYears(1)}
                uow.CommitChanges()
            End If
            SpolocneAppDataEcoSun.NaplnZoznamRokov(uow, m.App)
        End Using
        Assert.True(m.App.ROTDict.HlavneRoky.ContainsKey(rokDo), String.Join(",", m.App.ROTDict.HlavneRoky.Keys))
        Dim dalsi = CType(m.App.Clone, AplikaciaDataEcosun)
        dalsi.ROT = New AppRokObdobieTyp With {.AppRok = m.App.ROTDict.HlavneRoky(rokDo), .Obdobie = 1, .Aplikacia = m.App.ROT.Aplikacia}
        dalsi.ClonovaneApp = True
        dalsi.PocetRocnychTabuliek = 0
        Dim konvertovat = dalsi.ResetDatalayer(False, Nothing, False)
        If konvertovat Then dalsi.KonverziaRocnychTabuliek(False)

        ' 012 FormRocnaPu with "generate the batches" on: the copies, the closing and opening batches, the SQL run.
        Using rocna As New RocnaUzavierkaPu(dalsi, m.App, rokZ, rokDo) With {.GenerovatDavky = True}
            rocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.Insert)
            rocna.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.Update)
            rocna.SpustiSqlRocne()
        End Using

        Call New HlavnaKnihaData(dalsi).Generuj()
        Using uow As New UnitOfWorkEcoSun(dalsi)
            Assert.Equal(120D, Kniha(uow, "311200").MaDat00)
            Assert.Equal(20D, Kniha(uow, "343200").Dal00)
            ' The cash account ended the year in credit (-50): the opening batch keeps the sign on the debit side.
            Assert.Equal(-50D, Kniha(uow, "211200").MaDat00)
            Assert.Null(Kniha(uow, "602200"))
        End Using
        Using uow As New UnitOfWorkEcoSun(m.App)
            ' The closing batch (period 13) closes the revenue account.
            Dim zatvorenie = uow.FindObject(Of tDennik)(CriteriaOperator.Parse("ObdobieMesiac = 13 And Ucet.Ucet = ?", "602200"))
            Assert.Equal(100D, zatvorenie.MaDat)
        End Using
    End Sub
End Class
