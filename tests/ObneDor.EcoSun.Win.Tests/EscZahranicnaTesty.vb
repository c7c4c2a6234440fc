Option Strict Off

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Esc
Imports ObneDor.EcoSun.Win.Esc

''' <summary>
''' The 016 Esc windows (issue 26): a foreign business trip with legs across the border, an expense and an advance, its
''' settlement computed by the travel order's form; and a trip by own car without a vehicle, whose distance the leg form
''' refuses. Both run in one start of the program (one process per class), EscZahranicnaBeh; each job is its own test.
''' </summary>
Public Class EscZahranicnaTesty
    Implements IClassFixture(Of EscZahranicnaBeh)

    Private ReadOnly beh As EscZahranicnaBeh

    Public Sub New(b As EscZahranicnaBeh)
        beh = b
    End Sub

    ''' <summary>
    ''' The foreign order (type ZSC): leg 1 Zvolen 14.12.2026 6:00 – border crossed 8:00 – Wien 10:00, leg 2 Wien
    ''' 15.12.2026 14:00 – border 16:00 – Zvolen 18:00 (the states from the places the address editors resolve), an
    ''' expense of 18 EUR, an advance of 100 EUR, computed and saved. The rule in tPrikazSC.NahradyNaStravuVzahranici cuts
    ''' the legs at the crossings: 6–8 h and 16–18 h at home (under 5 h, no domestic allowance), 8:00:01–23:59:59 on the
    ''' 14th and 0–16 h on the 15th in Austria (each 12 h or more, 100 % of the day rate); the pricing pass gives each such
    ''' day the state's rate from tStravaZahranicie (45 EUR): 90 EUR of foreign allowance. The settlement: 90 + 18 − 100,
    ''' the EUR total 8.
    ''' </summary>
    <Fact>
    Public Sub CestovnyPrikaz_ZahranicnaCestaSUsekmiVydavkomAZalohou_VypocitaVyuctovanie()
        Assert.True(beh.Chyba Is Nothing, If(beh.Chyba Is Nothing, "", beh.Chyba.ToString()))
        Assert.Empty(beh.Pravidla)
        Using uow As New UnitOfWorkEcoSun(beh.Start.AppData)
            Dim prikaz = New XPCollection(Of tPrikazSC)(uow, CriteriaOperator.Parse("CielCesty = ?", "Wien")).Single()
            Assert.Equal("ZSC", prikaz.PrikazTyp.TypSCKod)
            Assert.Equal(2, prikaz.SluzobnaCesta.Count)
            Dim useky = prikaz.SluzobnaCesta.Cast(Of tSluzobnaCesta)().OrderBy(Function(u) u.SCOdchod).ToList()
            Assert.Equal({"SK", "AT"}, {useky(0).SCStatOd.Skratka2, useky(0).SCStatDo.Skratka2})
            Assert.Equal({"AT", "SK"}, {useky(1).SCStatOd.Skratka2, useky(1).SCStatDo.Skratka2})
            Dim dni = prikaz.DniZahranicna.Cast(Of tDniZahranicnaSC)().Where(Function(d) d.Stat.Skratka2 = "AT").OrderBy(Function(d) d.Datum).ToList()
            Assert.Equal({New Date(2026, 12, 14), New Date(2026, 12, 15)}, dni.Select(Function(d) d.Datum))
            Assert.All(dni, Sub(d) Assert.Equal(100D, d.PercentoDennej))
            Assert.All(dni, Sub(d) Assert.Equal(45D, d.DennaDavka))
            Assert.Equal(0D, prikaz.StravneSkVypocitane)
            Assert.Equal(18D, prikaz.VydavokVedlaTuzemsky)
            Assert.Equal(100D, prikaz.ZalohaTuzemska)
            Dim riadky = prikaz.CestaVyuctovanie.Cast(Of tVyuctovanieCesty)().ToList()
            Assert.Equal(90D, riadky.Single(Function(r) r.VyuctovanieKod = "ZAHRSTRAVAEUR").VyuctovanieCiastka)
            Assert.Equal(18D, riadky.Single(Function(r) r.VyuctovanieKod = "VYDAVKYSK").VyuctovanieCiastka)
            Assert.Equal(-100D, riadky.Single(Function(r) r.VyuctovanieKod = "ZALOHYSK").VyuctovanieCiastka)
            Dim suma = riadky.Single(Function(r) r.SumaRiadok)
            Assert.Equal(8D, suma.VyuctovanieCiastka)
            Assert.Equal("EUR", suma.VyuctovanieMena.KodMeny)
        End Using
    End Sub

    ''' <summary>
    ''' A domestic order by own car ("AVL", Automobil vlastný, which the user keeps in the transport kinds) with no
    ''' vehicle: the leg form asks for the leg's distance (SpolocneFunkcieEsc.DajVysledokTrasy) and refuses it with
    ''' "Nezadané vozidlo!" (the vehicle gives the fuel and the rate); the leg keeps 0 km and the order computes no own
    ''' car compensation.
    ''' </summary>
    <Fact>
    Public Sub CestovnyPrikaz_VlastneAutoBezVozidla_FormularOdmietneVzdialenost()
        Assert.True(beh.Chyba Is Nothing, If(beh.Chyba Is Nothing, "", beh.Chyba.ToString()))
        Assert.Contains(beh.HlaskyBezVozidla, Function(h) h.Contains("Nezadané vozidlo!"))
        Using uow As New UnitOfWorkEcoSun(beh.Start.AppData)
            Dim prikaz = New XPCollection(Of tPrikazSC)(uow, CriteriaOperator.Parse("CielCesty = ?", "Banská Bystrica")).Single()
            Assert.Equal("AVL", prikaz.PrikazDoprava.SposobCestovaniaKod)
            Assert.NotEmpty(prikaz.SluzobnaCesta)
            For Each u As tSluzobnaCesta In prikaz.SluzobnaCesta
                Assert.Null(u.SCVozidlo)
                Assert.Equal(0D, u.SCPocetKM)
            Next
            Assert.Equal(0D, prikaz.NahradaVlastneVozidlo)
            Assert.DoesNotContain(prikaz.CestaVyuctovanie.Cast(Of tVyuctovanieCesty)(), Function(r) r.VyuctovanieKod = "VLASTNE VOZIDLO 1")
        End Using
    End Sub
End Class

''' <summary>
''' One start of the program for EscZahranicnaTesty: the first set-up with the Esc module on (as in EscStravneTesty), the
''' code lists the user keeps (states, the foreign day rate of Austria, the own-car transport kind), the places service
''' stand-in the address editors ask, then both orders entered through "Cestovné príkazy" as a user enters them.
''' </summary>
Public NotInheritable Class EscZahranicnaBeh
    Implements IDisposable

    Public ReadOnly Start As New EcoSunStart()
    Public ReadOnly Mapy As New MapServices.MapServiceHost()
    Public ReadOnly Pravidla As New List(Of String)
    Public ReadOnly HlaskyBezVozidla As New List(Of String)
    Public Chyba As Exception

    Public Sub New()
        Start.AppData.SpolocneAppData.Moduly.Esc = True
        Mapy.Places.Add(New MapServices.Place With {.Name = "Zvolen, Slovensko", .Lat = 48.5762, .Lon = 19.1371, .City = "Zvolen", .Country = "Slovensko"})
        Mapy.Places.Add(New MapServices.Place With {.Name = "Wien, Rakúsko", .Lat = 48.2082, .Lon = 16.3738, .City = "Wien", .Country = "Rakúsko"})
        Dim povodnaAdresa = bButtonEditGooglePlaces.AdresaSluzby
        bButtonEditGooglePlaces.AdresaSluzby = Mapy.Address
        Dim organizacia = KedSaOtvori(Of EditOrganizaciaN)(
            Sub(f)
                Zadaj(f, "BTextEditNazov", "Ekofarma Hron s.r.o.")
                Zadaj(f, "BTextEditID", "EKOHRON")
                f.BarButtonItemUlozZavri.PerformClick()
            End Sub)
        Dim nastavenia = KedSaOtvori(Of frmParametre)(Sub(f) Prvok(Of Button)(f, "cmdOK").PerformClick())
        Dim uvod = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonVytvorit").PerformClick())
        Try
            Using ZachytPravidla(Pravidla)
                Start.Spusti(AddressOf ZadajPrikazy)
            End Using
        Catch ex As Exception
            Chyba = ex
        Finally
            bButtonEditGooglePlaces.AdresaSluzby = povodnaAdresa
            organizacia.Dispose()
            nastavenia.Dispose()
            uvod.Dispose()
        End Try
    End Sub

    Private Sub ZadajPrikazy(okno As frmMDIEcoSunMain)
        ' The code lists the user keeps: the states, the foreign day rate of Austria (the program's DefData file of
        ' foreign rates is not shipped) and the own-car transport kind (the DefData list of kinds neither).
        Using uow As New UnitOfWorkEcoSun(Start.AppData)
            Dim sk As New tStat(uow) With {.Stat = "Slovensko", .Skratka2 = "SK"}
            Dim at As New tStat(uow) With {.Stat = "Rakúsko", .Skratka2 = "AT"}
            Dim eur = uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny = ?", "EUR"))
            Dim sadzba As New tStravaZahranicie(uow) With {.StravneZahrDatumOd = New Date(2026, 1, 1), .StravneStat = at, .StravneMena = eur, .StravneZahrVyska = 45D}
            Dim auto As New tSposobCestovania(uow) With {.SposobCestovaniaKod = "AVL", .SposobCestovaniaNazov = "Automobil vlastný"}
            uow.CommitChanges()
        End Using
        If Not bMDIMain.Okna.ContainsKey("BarEscCestovnePrikazy") Then MostikyWinEcosun.Instance.MostikEsc.InitMdiOkna(Start.AppWin)
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarEscCestovnePrikazy"}, Nothing))
        Dim grid = Cakaj(Function() Application.OpenForms.OfType(Of GridSluzobnaCesta)().FirstOrDefault())
        Assert.NotNull(grid)

        ' The foreign order.
        Dim edit = NovyPrikaz(grid, "Wien", New Date(2026, 12, 14, 6, 0, 0), "ZSC")
        Karta(edit, "LayoutControlGroupPriebeh")
        Usek(edit, New Date(2026, 12, 14, 6, 0, 0), New Date(2026, 12, 14, 8, 0, 0), New Date(2026, 12, 14, 10, 0, 0), "Zvolen, Slovensko", "p0", "Wien, Rakúsko", "p1")
        Usek(edit, New Date(2026, 12, 15, 14, 0, 0), New Date(2026, 12, 15, 16, 0, 0), New Date(2026, 12, 15, 18, 0, 0), "Wien, Rakúsko", "p1", "Zvolen, Slovensko", "p0")
        Karta(edit, "LayoutControlGroupVydavky")
        Detail(Of EditVydavokCesta)(Prvok(Of uPanelGrid)(edit, "UPanelGridVydavky"),
            Sub(f)
                Zadaj(f, "bDateEditVydavokDatum", New Date(2026, 12, 15))
                Zadaj(f, "BTextEditVydavokPopis", "Parkovné Wien")
                Zadaj(f, "BLookUpEditXnoMena", Eur(f))
                Zadaj(f, "BTextEditVydavokCiastka", 18D)
            End Sub)
        Karta(edit, "LayoutControlGroupZaloha")
        Detail(Of EditZaloha)(Prvok(Of uPanelGrid)(edit, "UPanelGridZalohaSC"),
            Sub(f)
                Zadaj(f, "BTextEditCisloDokladu", "VPD 12/2026")
                Zadaj(f, "bDateEditDatum", New Date(2026, 12, 11))
                Zadaj(f, "BLookUpEditXnoMena", Eur(f))
                Zadaj(f, "BTextEditCiastka", 100D)
            End Sub)
        VypocitajAUloz(edit)

        ' The domestic order by own car, no vehicle: the leg form opens on its one-entry page.
        Dim pocet = Start.Hlasky.Count
        edit = NovyPrikaz(grid, "Banská Bystrica", New Date(2026, 12, 16, 7, 0, 0), "TSC")
        Zadaj(edit, "BLookUpEditXnoSposobDopravy", edit.EditUnitOfWork.FindObject(Of tSposobCestovania)(CriteriaOperator.Parse("SposobCestovaniaKod = ?", "AVL")))
        Karta(edit, "LayoutControlGroupPriebeh")
        Detail(Of EditTrasa2)(Prvok(Of uPanelGrid)(edit, "UPanelGridTrasa1"),
            Sub(f)
                Zadaj(f, "BButtonEditAdresaOdchodJZ", "Zvolen")
                Zadaj(f, "BButtonEditAdresaPrichodJZ", "Zvolen")
                Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BButtonEditCielCestyJZ").EditValue = "Banská Bystrica"
                Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BButtonEditCielCestyJZ").DoValidate()
                Zadaj(f, "bDateEditOdchodStart", New Date(2026, 12, 16, 7, 0, 0))
                Zadaj(f, "bDateEditPrichodCiel", New Date(2026, 12, 16, 7, 45, 0))
                Zadaj(f, "bDateEditOdchodCiel", New Date(2026, 12, 16, 15, 0, 0))
                Zadaj(f, "bDateEditPrichodStart", New Date(2026, 12, 16, 15, 45, 0))
            End Sub)
        HlaskyBezVozidla.AddRange(Start.Hlasky.Skip(pocet))
        VypocitajAUloz(edit)
    End Sub

    ''' <summary>Nový in the orders list: the destination, the start and the trip type (picked from its list).</summary>
    Private Function NovyPrikaz(grid As GridSluzobnaCesta, ciel As String, zaciatok As Date, typ As String) As EditSluzobnaCesta
        Dim edit As EditSluzobnaCesta = Nothing
        Using KedSaOtvori(Of EditSluzobnaCesta)(Sub(f) edit = f)
            Prvok(Of uPanelGrid)(grid, "UPanelGridSluzobnaCesta1").BarButtonItemNovy.PerformClick()
            Cakaj(Function() edit)
        End Using
        Assert.NotNull(edit)
        Zadaj(edit, "BLookUpEditXnoTypSC", edit.EditUnitOfWork.FindObject(Of tTypSC)(CriteriaOperator.Parse("TypSCKod = ?", typ)))
        Zadaj(edit, "BTextEditCielSC", ciel)
        Dim pole = edit.Controls.Find("bDateEditZaciatokSC", True).First()
        Cakaj(Function() If(pole.Visible, pole, Nothing))
        Zadaj(edit, "bDateEditZaciatokSC", zaciatok)
        Return edit
    End Function

    ''' <summary>
    ''' A leg of the foreign trip in EditTrasaZah2: the places picked in the address editors, then the times, the border
    ''' crossing's among them. The crossing's place is left empty: Mono's Form validates every editor when it closes (.NET
    ''' only the active one), and the crossing place's Validated handler sets the crossing time to the departure day's
    ''' midnight again.
    ''' </summary>
    Private Sub Usek(edit As EditSluzobnaCesta, odchod As Date, hranica As Date, prichod As Date, odkial As String, odkialId As String, kam As String, kamId As String)
        Detail(Of EditTrasaZah2)(Prvok(Of uPanelGrid)(edit, "UPanelGridTrasa1"),
            Sub(f)
                Miesto(f, "BButtonEditGooglePlacesOdchod", odkial, odkialId)
                Miesto(f, "BButtonEditGooglePlacesPrichod", kam, kamId)
                Zadaj(f, "bDateEditOdchodCas", odchod)
                Zadaj(f, "bDateEditPrichodCas", prichod)
                Zadaj(f, "BDateEditCasHranicPrechod", hranica)
            End Sub)
    End Sub

    ''' <summary>Nový on a child list of the order; vypln fills the form in and Uložiť a zavrieť saves it.</summary>
    Private Sub Detail(Of T As _frmEditDetail)(panel As uPanelGrid, vypln As Action(Of T))
        Dim otvoreny As Boolean = False
        Using KedSaOtvori(Of T)(
            Sub(f)
                otvoreny = True
                vypln(f)
                f.BarButtonItemUlozZavri.PerformClick()
            End Sub)
            panel.BarButtonItemNovy.PerformClick()
            Cakaj(Function() If(otvoreny AndAlso Not Application.OpenForms.OfType(Of T)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
        Assert.True(otvoreny, GetType(T).Name & " did not open")
    End Sub

    ''' <summary>The compute button (BSimpleButton1, on another page: its click) and Uložiť a zavrieť.</summary>
    Private Sub VypocitajAUloz(edit As EditSluzobnaCesta)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Prvok(Of Button)(edit, "BSimpleButton1"), {EventArgs.Empty})
        edit.BarButtonItemUlozZavri.PerformClick()
        Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditSluzobnaCesta)().Any(Function(x) x.Visible), "zatvorene", Nothing))
    End Sub

    ''' <summary>The order's page, as the user clicks its tab.</summary>
    Private Shared Sub Karta(edit As EditSluzobnaCesta, stranka As String)
        Dim vlastnost = Function(meno As String) edit.GetType().GetProperty(meno, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(edit)
        vlastnost("TabbedControlGroupCesta").SelectedTabPage = vlastnost(stranka)
    End Sub

    Private Shared Function Eur(f As _frmEditDetail) As tMena
        Return f.EditUnitOfWork.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny = ?", "EUR"))
    End Function

    ''' <summary>
    ''' The user types the place and picks it from the service's suggestions (the pick sets the editor's place id), then
    ''' leaves the editor: the form reads the place's details (its country names the state).
    ''' </summary>
    Private Shared Sub Miesto(f As Form, meno As String, text As String, id As String)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), bButtonEditGooglePlaces)
        Zadaj(f, meno, text)
        editor.SelectedPlaceId = id
        editor.DoValidate()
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

    Public Sub Dispose() Implements IDisposable.Dispose
        Mapy.Dispose()
        Start.Dispose()
    End Sub
End Class
