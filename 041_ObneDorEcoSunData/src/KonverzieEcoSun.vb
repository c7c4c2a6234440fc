' Extends the framework's data conversion with this application's startup work: filling code lists
' for each licensed module, pulling code lists from a central site when the data environment is
' remote, creating the default administrator group and accounts, and mapping data version numbers
' to conversion objects. Fill levels are stored in tCiselnikyData rows, one shared row keyed
' "ROKUNI" and one row per application year, so a module's fill runs again only when its stored
' level is below the level coded here or when CoSpustit is Force. NaplnenieDatPoPoradi always ends
' by calling PoNaplnenieDatPoPoradi. Most overrides call their base first and then add their own
' work, but Konvertuj, PoNaplnenieDatPoPoradi and AktualizujStrukturu do part of their work before
' the base call. AktualizujStrukturu also runs some cleanups and targeted conversions, then stamps
' module data versions once a conversion has run.
Imports ObneDor.Fw.Data.Konstanty
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
''' <summary>
''' Application-specific conversion that plugs its own fill steps, remote synchronisation and
''' version-to-conversion tables into the framework's Konverzie.
''' </summary>
Public Class KonverzieEcosun
    Inherits ObneDor.Fw.Data.Konverzie

#Region "Konštruktor"
    ''' <summary>
    ''' Adds no state of its own; the application data and the run mode are kept by the base and
    ''' read back through oAplikaciaData and CoSpustit.
    ''' </summary>
    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, lcoSpust As ObneDor.Fw.Data.EcoSpustit)
        MyBase.New(lAplikaciaData, lcoSpust)
    End Sub
#End Region

#Region "Naplnenie dát"
    ''' <summary>
    ''' Runs the base fill first, then brings each module's code lists up to the level coded here,
    ''' and finally the post-fill account setup. Module fills are guarded by stored levels, so
    ''' repeated starts skip work that has already been done.
    ''' </summary>
    Public Overrides Sub NaplnenieDatPoPoradi(lenRocne As ObneDor.Fw.Data.eRocneKonverzie, Optional naplnenieCiselnikov As ObneDor.Fw.Data.eNaplnenieCiselnikov = 0)
        MyBase.NaplnenieDatPoPoradi(lenRocne, naplnenieCiselnikov)
        ' AndAlso binds tighter than Or, so this reads as (not remote AndAlso Nemoze) Or Force.
        ' With Force the block therefore runs on a remote environment too, while Nemoze runs it
        ' only locally.
        If Not oAplikaciaData.AktualneSDatoveProstredie.JeRemote AndAlso CoSpustit = EcoSpustit.Nemoze Or CoSpustit = EcoSpustit.Force Then
            ' One unit of work carries both level rows. Each row is committed through its own
            ' session right after its checks, so the shared row's levels are saved even if a
            ' yearly fill later throws.
            Using uow = New UnitOfWorkSun(oAplikaciaData)
                ' The "ROKUNI" row holds levels for fills that do not depend on the accounting
                ' year; it is looked up by its Rok value rather than by the current year.
                Using cls = New XPCollectionSun(uow, GetType(tCiselnikyData), CriteriaOperator.Parse($"{NameOf(tCiselnikyData.Rok)} = ?", "ROKUNI"))
                    Dim cisel As tCiselnikyData
                    ' Only the first matching row is used; if duplicates existed, the others would
                    ' never be read or updated.
                    If cls.Count > 0 Then
                        cisel = CType(cls.Object(0), tCiselnikyData)
                    Else
                        ' On a fresh database no row exists yet, so one is created with every
                        ' level at its default; each check below then sees its level as lower than
                        ' the coded one and runs its fill.
                        cisel = New tCiselnikyData(cls.Session)
                        cisel.Rok = "ROKUNI"
                        cls.Add(cisel)
                    End If
                    ' Or does not short-circuit, which is harmless here because both sides are
                    ' plain reads. Example: a stored level of 120 is below 129, so the level
                    ' becomes 129 and VytvorData runs; on the next start 129 < 129 is false and
                    ' the step is skipped.
                    If cisel.EcoSun_CISELNIKY < 129 Or CoSpustit = EcoSpustit.Force Then
                        ' The level is raised before the fill runs. If the fill throws, Save and
                        ' CommitChanges below are never reached and the unit of work is disposed
                        ' uncommitted, so the raised level is not persisted and the step is
                        ' retried next time.
                        cisel.EcoSun_CISELNIKY = 129
                        ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_EcoSun & Me.infoProstredie)
                        InicializaciaEcosun.VytvorData(Me.oAplikaciaData, Me, lenRocne, naplnenieCiselnikov)
                    End If
                    ' CRM data is filled without any module check; only the stored level and Force
                    ' decide.
                    If cisel.CRM_CISELNIKY < 130 Or CoSpustit = EcoSpustit.Force Then
                        cisel.CRM_CISELNIKY = 130
                        ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_CRM & Me.infoProstredie)
                        InicialiciaDatCRM.VytvorData(Me.oAplikaciaData, lenRocne)
                    End If
                    ' Module steps run only when the matching module is enabled. A disabled module
                    ' keeps its old level, so enabling it later makes the next start run its fill
                    ' from scratch.
                    If oAplikaciaData.SpolocneAppData.Moduly.Vtz Then
                        If cisel.VTZ_CISELNIKY < 43 Or CoSpustit = EcoSpustit.Force Then
                            cisel.VTZ_CISELNIKY = 43
                            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_VTZ & Me.infoProstredie)
                            InicializaciaVTZ.VytvorData(Me.oAplikaciaData, lenRocne)
                        End If
                    End If
                    If oAplikaciaData.SpolocneAppData.Moduly.Utz Then
                        If cisel.UTZ_CISELNIKY < 1 Or CoSpustit = EcoSpustit.Force Then
                            cisel.UTZ_CISELNIKY = 1
                            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_UTZ & Me.infoProstredie)
                            InicializaciaUTZ.VytvorData(Me.oAplikaciaData, lenRocne)
                        End If
                    End If
                    ' ESW and ESC are filled through the bridge objects of
                    ' MostikyDataEcoSun.Instance rather than through an initialisation class.
                    If oAplikaciaData.SpolocneAppData.Moduly.Esw Then
                        If cisel.ESW_CISELNIKY < 1 Or CoSpustit = EcoSpustit.Force Then
                            cisel.ESW_CISELNIKY = 1
                            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_EcoSun & Me.infoProstredie)
                            MostikyDataEcoSun.Instance.MostikEsw.InitData(Me.oAplikaciaData, lenRocne)
                        End If
                    End If
                    If oAplikaciaData.SpolocneAppData.Moduly.Esc Then
                        If cisel.ESC_CISELNIKY < 4 Or CoSpustit = EcoSpustit.Force Then
                            cisel.ESC_CISELNIKY = 4
                            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_ESC & Me.infoProstredie)
                            MostikyDataEcoSun.Instance.MostikEsc.InitData(Me.oAplikaciaData, lenRocne)
                        End If
                    End If
                    ' Saving and committing at this point persists every level raised above in one
                    ' step, after all of the shared fills have finished.
                    cisel.Save()
                    ' The commit goes through the row's own session, cast to UnitOfWorkSun, which
                    ' is the uow created above because the collection was opened on it.
                    CType(cisel.Session, UnitOfWorkSun).CommitChanges()
                End Using
                ' The second row is keyed by the current application year. Levels for PAM,
                ' Fenrevel and PU are therefore tracked per year, and a year without a row has its
                ' fills run again.
                Using cls = New XPCollectionSun(uow, GetType(tCiselnikyData), CriteriaOperator.Parse($"{NameOf(tCiselnikyData.Rok)} = ?", oAplikaciaData.ROT.AppRok.Rok))
                    Dim cisel As tCiselnikyData
                    If cls.Count > 0 Then
                        cisel = CType(cls.Object(0), tCiselnikyData)
                    Else
                        cisel = New tCiselnikyData(cls.Session)
                        cisel.Rok = oAplikaciaData.ROT.AppRok.Rok
                        cls.Add(cisel)
                    End If
                    ' The PAM bridge also receives this conversion instance, unlike the other
                    ' yearly bridges, which get only the application data and lenRocne.
                    If oAplikaciaData.SpolocneAppData.Moduly.Pam Then
                        If cisel.PAM_CISELNIKY < 272 Or CoSpustit = EcoSpustit.Force Then
                            cisel.PAM_CISELNIKY = 272
                            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_PAM & Me.infoProstredie)
                            MostikyDataEcoSun.Instance.MostikPam.InitData(Me.oAplikaciaData, Me, lenRocne)
                        End If
                    End If
                    If oAplikaciaData.SpolocneAppData.Moduly.Fenrevel Then
                        If cisel.Oasis_CISELNIKY < 48 Or CoSpustit = EcoSpustit.Force Then
                            cisel.Oasis_CISELNIKY = 48
                            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_OASIS & Me.infoProstredie)
                            MostikyDataEcoSun.Instance.MostikFenrevel.InitData(Me.oAplikaciaData, lenRocne)
                        End If
                    End If
                    If oAplikaciaData.SpolocneAppData.Moduly.Pu Then
                        If cisel.PU_CISELNIKY < 63 Or CoSpustit = EcoSpustit.Force Then
                            cisel.PU_CISELNIKY = 63
                            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát_PU & Me.infoProstredie)
                            MostikyDataEcoSun.Instance.MostikPu.InitData(Me.oAplikaciaData, lenRocne)
                        End If
                    End If
                    ' Commits the yearly row separately from the shared one; a failure in a yearly
                    ' fill leaves the shared levels, already committed above, in place.
                    cisel.Save()
                    CType(cisel.Session, UnitOfWorkSun).CommitChanges()
                End Using
            End Using
        End If
        ' Runs on every path, including remote environments and runs where the level block was
        ' skipped.
        PoNaplnenieDatPoPoradi(False)
    End Sub

    ''' <summary>
    ''' On a remote environment, pulls code lists from the central site after the base has done its
    ''' own remote setup, and logs the start, the end and the duration.
    ''' </summary>
    Public Overrides Sub InicializaciaDatRemote(Optional jePrveZapnutie As Boolean = False)
        MyBase.InicializaciaDatRemote(jePrveZapnutie)
        If oAplikaciaData.AktualneSDatoveProstredie.JeRemote Then
            ' The start time is taken before the try so that both the success message and the
            ' failure message can report the elapsed time.
            Dim start = Now
            RemoteDataEcoSun.Log(CType(oAplikaciaData, AplikaciaDataEcosun), "Synchronizácia číselníkov z centrály - začiatok")
            Try
                InitRemoteData(oAplikaciaData, oAplikaciaData.AktualneSDatoveProstredie.Remote.CentralaOid, oAplikaciaData.AktualneSDatoveProstredie.Remote.Uzivatel, oAplikaciaData.AktualneSDatoveProstredie.Remote.Heslo, jePrveZapnutie)
                RemoteDataEcoSun.Log(CType(oAplikaciaData, AplikaciaDataEcosun), $"Synchronizácia číselníkov z centrály - úspešne dokončená, trvanie: {Retazce.RozdielCasuSlovom(Now - start)}")
            Catch ex As Exception
                ' Only the exception's type name is logged, not its message.
                RemoteDataEcoSun.Log(CType(oAplikaciaData, AplikaciaDataEcosun), $"Synchronizácia číselníkov z centrály - koniec s chybou ({ex.GetType.Name}), trvanie: {Retazce.RozdielCasuSlovom(Now - start)}")
                ' A failure stops startup only on the first start of a new site. On later starts
                ' it is logged and swallowed, and the site continues with the code lists it
                ' already has.
                If jePrveZapnutie Then
                    Throw New Exception("Nie je možné otvoriť novú prevádzku bez pripojenia na centrálu. Vyplňte prihlasovacie údaje v číselníku dátových prostredí cez -> funkcie -> vzdialená prevádzka -> prihlasovacie údaje - vyčistite databázu otvorte Ecosun nanovo")
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Connects to the central site, logs in, and then refreshes the eighteen code lists one by
    ''' one, reporting progress before each step. Any connection or login failure throws; otherwise
    ''' the result is always True.
    ''' </summary>
    Protected Overrides Function InitRemoteData(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, lProstredieOid As Guid, lLoginMeno As String, lHeslo As String, jePrveZapnutie As Boolean) As Boolean
        Dim res As Boolean = True
        Dim source As String = "Dáta z centrály"
        ' Sent before any work starts, so the progress display begins from the -2 state before the
        ' update header below.
        Informuj(String.Empty, String.Empty, String.Empty, -2)
        Dim ok1 = MyBase.InitRemoteData(lAplikaciaData, lProstredieOid, lLoginMeno, lHeslo, jePrveZapnutie)
        Dim re = New RemoteDataEcoSun(CType(oAplikaciaData, AplikaciaDataEcosun))
        ' Initialisation returns a tuple whose first item is the success flag. Login is attempted
        ' below only if initialisation succeeded, because AndAlso skips the call when res is
        ' already False.
        Dim ok = re.Inicializacia(lProstredieOid, True, jePrveZapnutie)
        If Not ok.Item1 Then
            res = False
        End If
        If res AndAlso Not re.Login(lLoginMeno, lHeslo, True).Item1 Then
            res = False
        End If
        ' The message depends on whether a login name was given: an empty name produces the
        ' message that asks the user to fill in the credentials.
        If Not res Then
            If lLoginMeno.IsEmpty Then
                Throw New Exception("Nie je možné otvoriť novú prevádzku bez pripojenia na centrálu. Vyplňte prihlasovacie údaje v číselníku dátových prostredí cez -> funkcie -> vzdialená prevádzka -> prihlasovacie údaje - vyčistite databázu otvorte Ecosun nanovo")
            Else
                Throw New Exception("Nie je možné otvoriť novú prevádzku bez pripojenia na centrálu - vyčistite databázu otvorte Ecosun nanovo")
            End If
        End If
        ' Starts at the Integer default of 0 and is raised before each step, so the first step
        ' reports 1 and the last reports 18.
        Dim pocetObsadenie As Integer
        ' Must match the number of update steps below (18). Adding or removing a step without
        ' changing it makes the progress total wrong.
        Dim pocetCiselnikov As String = "18"
        Informuj("Aktualizácia číselníkov", String.Empty, pocetCiselnikov, -1)
        pocetObsadenie += 1
        Informuj(source, "Vlastná organizácia", String.Empty, pocetObsadenie)
        ' The order of these calls fixes both the order of the updates and the step number shown
        ' for each one; moving a call shifts the numbers of the steps after it.
        re.AktualizaciaVlastnaOrganizacia()
        pocetObsadenie += 1
        Informuj(source, "Mena", String.Empty, pocetObsadenie)
        re.AktualizaciaMena()
        pocetObsadenie += 1
        Informuj(source, "DPH", String.Empty, pocetObsadenie)
        re.AktualizaciaDPH()
        pocetObsadenie += 1
        Informuj(source, "Merné jednotky", String.Empty, pocetObsadenie)
        re.AktualizaciaMJ()
        pocetObsadenie += 1
        Informuj(source, "Vedľajšie merné jednotky a obaly", String.Empty, pocetObsadenie)
        re.AktualizaciaMJPV()
        pocetObsadenie += 1
        Informuj(source, "Hospodárske strediská", String.Empty, pocetObsadenie)
        re.AktualizaciaHS()
        pocetObsadenie += 1
        Informuj(source, "Analytické účty", String.Empty, pocetObsadenie)
        re.AktualizaciaUcetAnalytika()
        pocetObsadenie += 1
        Informuj(source, "Sklady", String.Empty, pocetObsadenie)
        re.AktualizaciaSklady()
        pocetObsadenie += 1
        Informuj(source, "Materiálové skupiny", String.Empty, pocetObsadenie)
        re.AktualizaciaMatSkup()
        pocetObsadenie += 1
        Informuj(source, "Číselné rady", String.Empty, pocetObsadenie)
        re.AktualizaciaCiselnyRad()
        pocetObsadenie += 1
        Informuj(source, "DPH plnenie", String.Empty, pocetObsadenie)
        re.AktualizaciaDphPlnenie()
        pocetObsadenie += 1
        Informuj(source, "DPH plnenie pre typy dokladov", String.Empty, pocetObsadenie)
        re.AktualizaciaDphPlneniePreTyp()
        pocetObsadenie += 1
        Informuj(source, "Druhy účtovných dokladov", String.Empty, pocetObsadenie)
        re.AktualizaciaDruhUctDokladu()
        pocetObsadenie += 1
        Informuj(source, "Typy pohybov", String.Empty, pocetObsadenie)
        re.AktualizaciaTypPohybu()
        pocetObsadenie += 1
        Informuj(source, "Typy dokladov", String.Empty, pocetObsadenie)
        re.AktualizaciaDokladTyp()
        pocetObsadenie += 1
        Informuj(source, "Pokladne", String.Empty, pocetObsadenie)
        re.AktualizaciaPokladna()
        pocetObsadenie += 1
        Informuj(source, "Druhy platidiel", String.Empty, pocetObsadenie)
        re.AktualizaciaDruhPlatidla()
        pocetObsadenie += 1
        Informuj(source, "Množstevné zľavy", String.Empty, pocetObsadenie)
        re.AktualizaciaMnozstevnaZlava()
        ' Disposed only on this success path; the exceptions above are thrown before the
        ' RemoteDataEcoSun instance is created or used further.
        re.Dispose()
        ' Always returns True, because every failure above leaves through an exception instead of
        ' a False result.
        Return True
    End Function
    ''' <summary>
    ''' On a new or locked database, first makes sure the administrator group, the administrator and
    ''' the system user exist, then loads carrier types when needed, then runs the base post-fill
    ''' step. The base always receives True, whatever argument is passed in.
    ''' </summary>
    Public Overrides Sub PoNaplnenieDatPoPoradi(ako As Boolean)
        ' Or does not short-circuit, but both sides only compare CoSpustit, so nothing depends on
        ' evaluation order.
        If CoSpustit = EcoSpustit.Nemoze Or CoSpustit = EcoSpustit.NovaDatabaza Then
            ZobrazPriebehPriNaplnaniDat(My.Resources.Kontrola_administrátorskej_sku, String.Empty, String.Empty, 1)
            ' The group is created before the users, so it already exists by the time the
            ' administrator account is checked.
            Inicializacia.SkupinaVytvor(My.Resources.Administrátori, eTypUzivatel.AdministratorSkupina, oAplikaciaData, Nothing)
            ZobrazPriebehPriNaplnaniDat(My.Resources.Kontrola_existencie_administrá, String.Empty, String.Empty, 1)
            Inicializacia.UzivatelVytvor(My.Resources.Administrátor, eTypUzivatel.Administrator, oAplikaciaData)
            ZobrazPriebehPriNaplnaniDat(My.Resources.Kontrola_existencie_system, String.Empty, String.Empty, 1)
            Inicializacia.UzivatelVytvor("Systém", eTypUzivatel.Systemovy, oAplikaciaData)
            ' Sent after the account checks to close their progress display before the steps that
            ' follow.
            ZobrazPriebehPriNaplnaniDat(String.Empty, String.Empty, String.Empty, -2)
        End If
        ' Carrier types are loaded before the base post-fill step runs, and only when AldeRix
        ' is set.
        If Me.oAplikaciaData.SpolocneAppData.AldeRix Then NaplnTypyNosicov()
        MyBase.PoNaplnenieDatPoPoradi(True)
        ZobrazPriebehPriNaplnaniDat(String.Empty, String.Empty, String.Empty, -2)
    End Sub
    ''' <summary>
    ''' Loads carrier types from AldeRixData through the column unit of work and stores them in the
    ''' shared Opravnenie.TypyNosicov, where permission code reads them after this point.
    ''' </summary>
    Private Sub NaplnTypyNosicov()
        Opravnenie.TypyNosicov = AldeRixData.TypyNosicov(oAplikaciaData.UowStlpce)
    End Sub

    ''' <summary>
    ''' After the base agenda permissions, adds this application's permission code list, always with
    ''' eRocneKonverzie.Nemoze.
    ''' </summary>
    Public Overrides Sub VytvorCiselnikOpravneniAgendy()
        MyBase.VytvorCiselnikOpravneniAgendy()
        Opravnenia.VytvorCiselnikOpravneni(oAplikaciaData, eRocneKonverzie.Nemoze)
    End Sub
    ''' <summary>
    ''' The settings are reset after the base initialisation, so this run sees default settings
    ''' rather than stored ones.
    ''' </summary>
    Public Overrides Sub InicializaciaDat(Optional naplnenieCiselnikov As ObneDor.Fw.Data.eNaplnenieCiselnikov = 0)
        MyBase.InicializaciaDat(naplnenieCiselnikov)
        CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.ResetNastaveni()
    End Sub
#End Region

#Region "konvertuj"
    ''' <summary>
    ''' Runs the base conversion and, when a conversion was explicitly requested, marks every
    ''' accounting year other than the current one as having changed users.
    ''' </summary>
    Public Overrides Sub Konvertuj(Optional naplnenieCiselnikov As ObneDor.Fw.Data.eNaplnenieCiselnikov = 0)
        ' Copied before the base call so that schema functions used during the conversion already
        ' see this instance's SpustitVymazReKey value.
        DbSchemaFunc.SpustitVymazReKey = SpustitVymazReKey
        MyBase.Konvertuj(naplnenieCiselnikov)
        ' Only the value 1 triggers the year marking; any other value skips it.
        If oAplikaciaData.SpolocneAppData.VyziadanaKonverzia = 1 Then
            Using uow = New UnitOfWorkEcoSun(oAplikaciaData)
                Dim colUctovnyRok = New XPCollectionSun(Of tUctovnyRok)(uow)
                ' Years are matched by comparing the current year, converted to text, with each
                ' year's Nazov. Example: if the app year text equals one row's Nazov, that row is
                ' left alone and every other row gets the flag.
                For Each rok In colUctovnyRok
                    If oAplikaciaData.ROT.AppRok.Rok.ToString = rok.Nazov Then
                        ' uz je vytvoreny na sucasny rok
                    Else
                        rok.BolaZmenaUzivatelov = True
                    End If
                Next
                ' One commit covers every flag set in the loop; if the collection is empty,
                ' nothing is changed.
                uow.CommitChanges()
            End Using
        End If
    End Sub
#End Region

#Region "konvertne AKE rocne"
    ''' <summary>
    ''' Maps a yearly conversion number to a new conversion object bound to the current application
    ''' data. A number not listed returns Nothing. The base is called first, but the object returned
    ''' comes only from the Select below.
    ''' </summary>
    Public Overrides Function DajKonverznuFunkciuRocnu(akeCislo As Integer) As ObneDor.Fw.Data.KonverzBase
        MyBase.DajKonverznuFunkciuRocnu(akeCislo)
        Dim ake As ObneDor.Fw.Data.KonverzBase = Nothing
        Select Case akeCislo
            Case 1211
                ake = New KonverziaRocnaV1211(oAplikaciaData)
            Case 1215
                ake = New KonverziaRocnaV1215(oAplikaciaData)
            Case 1226
                ake = New KonverziaRocnaV1226(oAplikaciaData)
            Case 1397
                ake = New KonverziaRocnaV1397(oAplikaciaData)
            Case 1750
                ake = New KonverziaRocnaV1750(oAplikaciaData)
            Case 1812
                ake = New KonverziaRocnaV1812(oAplikaciaData)
            Case 1829
                ake = New KonverziaRocnaV1829(oAplikaciaData)
            Case 1907
                ake = New KonverziaRocnaV1907(oAplikaciaData)
            Case 2011
                ake = New KonverziaRocnaV2011(oAplikaciaData)
            Case 2080
                ake = New KonverziaRocnaV2080(oAplikaciaData)
            Case 2189
                ake = New KonverziaRocnaV2189(oAplikaciaData)
            Case 2197
                ake = New KonverziaRocnaV2197(oAplikaciaData)
            Case 2287
                ake = New KonverziaRocnaV2287(oAplikaciaData)
            Case 2414
                ake = New KonverziaRocnaV2413(oAplikaciaData)
            Case 2415
                ake = New KonverziaRocnaV2415(oAplikaciaData)
            Case 2419
                ake = New KonverziaRocnaV2419(oAplikaciaData)
            Case 2442
                ake = New KonverziaRocnaV2442(oAplikaciaData)
            Case 2450
                ake = New KonverziaRocnaV2450(oAplikaciaData)
            Case 2480
                ake = New KonverziaRocnaV2480(oAplikaciaData)
            Case 2483
                ake = New KonverziaRocnaV2450(oAplikaciaData)
            Case 2532
                ake = New KonverziaRocnaV2532(oAplikaciaData)
            Case 2620
                ake = New KonverziaRocnaV2620(oAplikaciaData)
            Case 2625
                ake = New KonverziaRocnaV2625(oAplikaciaData)
            Case 2649
                ake = New KonverziaRocnaV2649(oAplikaciaData)
            Case 2681
                ake = New KonverziaRocnaV2681(oAplikaciaData)
            Case 2682
                ake = New KonverziaRocnaV2682(oAplikaciaData)
            Case 2719
                ake = New KonverziaRocnaV2719(oAplikaciaData)
            Case 2755
                ake = New KonverziaRocnaV2755(oAplikaciaData)
            Case 2758
                ake = New KonverziaRocnaV2758(oAplikaciaData)
            Case 2786
                ake = New KonverziaRocnaV2786(oAplikaciaData)
            Case 2819
                ake = New KonverziaRocnaV2819(oAplikaciaData)
            Case 2856
                ake = New KonverziaRocnaV2856(oAplikaciaData)
            Case 2871
                ake = New KonverziaRocnaV2871(oAplikaciaData)
            Case 2902
                ake = New KonverziaRocnaV2902(oAplikaciaData)
            Case 2983
                ake = New KonverziaRocnaV2983(oAplikaciaData)
            ' For 2987 and 3028 the returned object depends on the Tormero flag as well as the
            ' number.
            Case 2987
                ' Without Tormero this version has no conversion, and Nothing is returned.
                If oAplikaciaData.SpolocneAppData.Tormero Then
                    ake = New KonverziaRocnaV2987(oAplikaciaData)
                End If
            Case 2991
                ake = New KonverziaRocnaV2991(oAplikaciaData)
            Case 2996
                ake = New KonverziaRocnaV2996(oAplikaciaData)
            Case 3028
                If oAplikaciaData.SpolocneAppData.Tormero Then
                    ake = New KonverziaRocnaV3028(oAplikaciaData)
                End If
            Case 3074
                ake = New KonverziaRocnaV3074(oAplikaciaData)
            Case 3148
                ake = New KonverziaRocnaV3148(oAplikaciaData)
            Case 3150
                ake = New KonverziaRocnaV3150(oAplikaciaData)
            Case 3264
                ake = New KonverziaRocnaV3264(oAplikaciaData)
            Case 3297
                ake = New KonverziaRocnaV3297(oAplikaciaData)
            Case 3358
                ake = New KonverziaRocnaV3358(oAplikaciaData)
            Case 3363
                ake = New KonverziaRocnaV3363(oAplikaciaData)
            Case 3365
                ake = New KonverziaRocnaV3365(oAplikaciaData)
            Case 3386
                ake = New KonverziaRocnaV3386(oAplikaciaData)
            Case 3389
                ake = New KonverziaRocnaV3389(oAplikaciaData)
            Case 3390
                ake = New KonverziaRocnaV3390(oAplikaciaData)
            Case 3397
                ake = New KonverziaRocnaV3397(oAplikaciaData)
            Case 3412
                ake = New KonverziaRocnaV3412(oAplikaciaData)
            Case 3531
                ake = New KonverziaRocnaV3531(oAplikaciaData)
            Case 3648
                ake = New KonverziaRocnaV3648(oAplikaciaData)
            Case 3693
                ake = New KonverziaRocnaV3693(oAplikaciaData)
            Case 3768
                ake = New KonverziaRocnaV3768(oAplikaciaData)
            Case 3782
                ake = New KonverziaRocnaV3782(oAplikaciaData)
            Case 3784
                ake = New KonverziaRocnaV3784(oAplikaciaData)
            Case 3790
                ake = New KonverziaRocnaV3790(oAplikaciaData)
            Case 3826
                ake = New KonverziaRocnaV3826(oAplikaciaData)
            Case 3829
                ake = New KonverziaRocnaV3829(oAplikaciaData)
            Case 3832
                ake = New KonverziaRocnaV3832(oAplikaciaData)
        End Select
        ' Callers get Nothing for any number without a matching case.
        Return ake
    End Function
#End Region

#Region "konvertne AKE nadrocné"
    ''' <summary>
    ''' Same pattern for conversions that span years: the base is called first, then a number is
    ''' mapped to a new conversion object, and Nothing is returned for any unlisted number.
    ''' </summary>
    Public Overrides Function DajKonverznuFunkciuNadrocnu(akeCislo As Integer) As ObneDor.Fw.Data.KonverzBase
        MyBase.DajKonverznuFunkciuNadrocnu(akeCislo)
        Dim ake As ObneDor.Fw.Data.KonverzBase = Nothing
        Select Case akeCislo
            Case 93
                ake = New KonverziaV93(oAplikaciaData)
            Case 102
                ake = New KonverziaV102(oAplikaciaData)
            Case 104
                ake = New KonverziaV104(oAplikaciaData)
            Case 114
                ake = New KonverziaV114(oAplikaciaData)
            Case 116
                ake = New KonverziaV116(oAplikaciaData)
            Case 163
                ake = New KonverziaV163(oAplikaciaData)
            Case 171
                ake = New KonverziaV171(oAplikaciaData)
            Case 175
                ake = New KonverziaV175(oAplikaciaData)
            Case 199
                ake = New KonverziaV199(oAplikaciaData)
            Case 223
                ake = New KonverziaV223(oAplikaciaData)
            Case 253
                ake = New KonverziaV253(oAplikaciaData)
            Case 275
                ake = New KonverziaV275(oAplikaciaData)
            Case 313
                ake = New KonverziaV313(oAplikaciaData)
            Case 321
                ake = New KonverziaV321(oAplikaciaData)
            Case 326
                ake = New KonverziaV326(oAplikaciaData)
            Case 337
                ake = New KonverziaV337(oAplikaciaData)
            Case 338
                ake = New KonverziaV338(oAplikaciaData)
            Case 345
                ake = New KonverziaV345(oAplikaciaData)
            Case 362
                ake = New KonverziaV362(oAplikaciaData)
            Case 390
                ake = New KonverziaV390(oAplikaciaData)
            Case 398
                ake = New KonverziaV398(oAplikaciaData)
            Case 405
                ake = New KonverziaV405(oAplikaciaData)
            Case 432
                ake = New KonverziaV432(oAplikaciaData)
            Case 439
                ake = New KonverziaV439(oAplikaciaData)
            Case 443
                ake = New KonverziaV443(oAplikaciaData)
            Case 475
                ake = New KonverziaV475(oAplikaciaData)
            Case 571
                ake = New KonverziaV571(oAplikaciaData)
            Case 603
                ake = New KonverziaV603(oAplikaciaData)
            Case 641
                ake = New KonverziaV641(oAplikaciaData)
            Case 646
                ake = New KonverziaV646(oAplikaciaData)
            Case 670
                ake = New KonverziaV670(oAplikaciaData)
            Case 719
                ake = New KonverziaV719(oAplikaciaData)
            Case 725
                ake = New KonverziaV725(oAplikaciaData)
            Case 740
                ake = New KonverziaV740(oAplikaciaData)
            Case 763
                ake = New KonverziaV763(oAplikaciaData)
            Case 764
                ake = New KonverziaV764(oAplikaciaData)
            Case 774
                ake = New KonverziaV774(oAplikaciaData)
            Case 793
                ake = New KonverziaV793(oAplikaciaData)
            Case 830
                ake = New KonverziaV830(oAplikaciaData)
            Case 846
                ake = New KonverziaV846(oAplikaciaData)
            Case 876
                ake = New KonverziaV876(oAplikaciaData)
            Case 886
                ake = New KonverziaV886(oAplikaciaData)
            Case 910
                ake = New KonverziaV910(oAplikaciaData)
            Case 921
                ake = New KonverziaV921(oAplikaciaData)
            Case 924
                ake = New KonverziaV924(oAplikaciaData)
            Case 927
                ake = New KonverziaV927(oAplikaciaData)
            Case 930
                ake = New KonverziaV930(oAplikaciaData)
            Case 939
                ake = New KonverziaV939(oAplikaciaData)
            Case 944
                ake = New KonverziaV944(oAplikaciaData)
            Case 955
                ake = New KonverziaV955(oAplikaciaData)
            Case 969
                ake = New KonverziaV969(oAplikaciaData)
            Case 975
                ake = New KonverziaV975(oAplikaciaData)
            Case 1048
                ake = New KonverziaV1048(oAplikaciaData)
            Case 1051
                ake = New KonverziaV1051(oAplikaciaData)
            Case 1059
                ake = New KonverziaV1059(oAplikaciaData)
            Case 1084
                ake = New KonverziaV1084(oAplikaciaData)
            Case 1088
                ake = New KonverziaV1088(oAplikaciaData)
            Case 1095
                ake = New KonverziaV1095(oAplikaciaData)
            Case 1116
                ake = New KonverziaV1116(oAplikaciaData)
            Case 1118
                ake = New KonverziaV1118(oAplikaciaData)
            Case 1119
                ake = New KonverziaV1119(oAplikaciaData)
            Case 1125
                ake = New KonverziaV1125(oAplikaciaData)
            Case 1140
                ake = New KonverziaV1140(oAplikaciaData)
            Case 1143
                ake = New KonverziaV1143(oAplikaciaData)
            Case 1164
                ake = New KonverziaV1164(oAplikaciaData)
            Case 1200
                ake = New KonverziaV1200(oAplikaciaData)
            Case 1205
                ake = New KonverziaV1205(oAplikaciaData)
            Case 1213
                ake = New KonverziaV1213(oAplikaciaData)
            Case 1234
                ake = New KonverziaV1235(oAplikaciaData)
            Case 1241
                ake = New KonverziaV1241(oAplikaciaData)
            Case 1243
                ake = New KonverziaV1243(oAplikaciaData)
            Case 1319
                ake = New KonverziaV1319(oAplikaciaData)
            Case 1397
                ake = New KonverziaV1397(oAplikaciaData)
            Case 1442
                ake = New KonverziaV1442(oAplikaciaData)
            Case 1466
                ake = New KonverziaV1466(oAplikaciaData)
            Case 1470
                ake = New KonverziaV1470(oAplikaciaData)
            Case 1530
                ake = New KonverziaV1530(oAplikaciaData)
            Case 1698
                ake = New KonverziaV1698(oAplikaciaData)
            Case 1724
                ake = New KonverziaV1724(oAplikaciaData)
            Case 1737
                ake = New KonverziaV1737(oAplikaciaData)
            Case 1811
                ake = New KonverziaV1811(oAplikaciaData)
            Case 1851
                ake = New KonverziaV1851(oAplikaciaData)
            Case 1855
                ake = New KonverziaV1855(oAplikaciaData)
            Case 1857
                ake = New KonverziaV1857(oAplikaciaData)
            Case 1894
                ake = New KonverziaV1894(oAplikaciaData)
            Case 1915
                ake = New KonverziaV1915(oAplikaciaData)
            Case 1956
                ake = New KonverziaV1956(oAplikaciaData)
            Case 1957
                ake = New KonverziaV1957(oAplikaciaData)
            Case 1967
                ake = New KonverziaV1967(oAplikaciaData)
            Case 1991
                ake = New KonverziaV1991(oAplikaciaData)
            Case 2052
                ake = New KonverziaV2052(oAplikaciaData)
            Case 2131
                ake = New KonverziaV2131(oAplikaciaData)
            Case 2184
                ake = New KonverziaV2184(oAplikaciaData)
            Case 2214
                ake = New KonverziaV2214(oAplikaciaData)
            Case 2365
                ake = New KonverziaV2365(oAplikaciaData)
            Case 2380
                ake = New KonverziaV2380(oAplikaciaData)
            Case 2381
                ake = New KonverziaV2381(oAplikaciaData)
            Case 2415
                ake = New KonverziaV2415(oAplikaciaData)
            Case 2419
                ake = New KonverziaV2419(oAplikaciaData)
            Case 2476
                ake = New KonverziaV2476(oAplikaciaData)
            Case 2519
                ake = New KonverziaV2519(oAplikaciaData)
            Case 2558
                ake = New KonverziaV2558(oAplikaciaData)
            Case 2599
                ake = New KonverziaV2599(oAplikaciaData)
            Case 2707
                ake = New KonverziaV2707(oAplikaciaData)
            Case 2732
                ake = New KonverziaV2732(oAplikaciaData)
            Case 2793
                ake = New KonverziaV2793(oAplikaciaData)
            Case 2821
                ake = New KonverziaV2821(oAplikaciaData)
            Case 2849
                ake = New KonverziaV2849(oAplikaciaData)
            Case 2907
                ake = New KonverziaV2907(oAplikaciaData)
            Case 2930
                ake = New KonverziaV2930(oAplikaciaData)
            Case 2935
                ake = New KonverziaV2935(oAplikaciaData)
            Case 2948
                ake = New KonverziaV2948(oAplikaciaData)
            Case 2956
                ake = New KonverziaV2956(oAplikaciaData)
            Case 2968
                ake = New KonverziaV2968(oAplikaciaData)
            Case 2981
                ake = New KonverziaV2981(oAplikaciaData)
            Case 3060
                ake = New KonverziaV3060(oAplikaciaData)
            Case 3108
                ake = New KonverziaV3108(oAplikaciaData)
            Case 3115
                ake = New KonverziaV3115(oAplikaciaData)
            Case 3138
                ake = New KonverziaV3138(oAplikaciaData)
            Case 3161
                ake = New KonverziaV3161(oAplikaciaData)
            Case 3173
                ake = New KonverziaV3173(oAplikaciaData)
            Case 3194
                ake = New KonverziaV3194(oAplikaciaData)
            Case 3198
                ake = New KonverziaV3198(oAplikaciaData)
            Case 3209
                ake = New KonverziaV3194(oAplikaciaData)
            Case 3223
                ake = New KonverziaV3223(oAplikaciaData)
            Case 3267
                ake = New KonverziaV3267(oAplikaciaData)
            Case 3303
                ake = New KonverziaV3303(oAplikaciaData)
            Case 3316
                ake = New KonverziaV3316(oAplikaciaData)
            Case 3386
                ake = New KonverziaV3386(oAplikaciaData)
            Case 3390
                ake = New KonverziaV3390(oAplikaciaData)
            Case 3403
                ake = New KonverziaV3403(oAplikaciaData)
            Case 3414
                ake = New KonverziaV3414(oAplikaciaData)
            Case 3441
                ake = New KonverziaV3441(oAplikaciaData)
            Case 3442
                ake = New KonverziaRocnaV3442(oAplikaciaData)
            Case 3448
                ake = New KonverziaRocnaV3448(oAplikaciaData)
            Case 3471
                ake = New KonverziaV3471(oAplikaciaData)
            Case 3493
                ake = New KonverziaV3493(oAplikaciaData)
            Case 3509
                ake = New KonverziaV3509(oAplikaciaData)
            Case 3559
                ake = New KonverziaV3559(oAplikaciaData)
            Case 3628
                ake = New KonverziaV3628(oAplikaciaData)
            Case 3645
                ake = New KonverziaV3645(oAplikaciaData)
            Case 3657
                ake = New KonverziaV3657(oAplikaciaData)
            Case 3677
                ake = New KonverziaV3677(oAplikaciaData)
            Case 3703
                ake = New KonverziaV3703(oAplikaciaData)
            Case 3705
                ake = New KonverziaV3705(oAplikaciaData)
            Case 3730
                ake = New KonverziaV3730(oAplikaciaData)
            Case 3760
                ake = New KonverziaV3760(oAplikaciaData)
            Case 3763
                ake = New KonverziaV3763(oAplikaciaData)
            Case 3777
                ake = New KonverziaV3777(oAplikaciaData)
            Case 3780
                ake = New KonverziaV3780(oAplikaciaData)
            Case 3822
                ake = New KonverziaV3822(oAplikaciaData)
            Case 3823
                ake = New KonverziaV3823(oAplikaciaData)
            Case 3824
                ake = New KonverziaV3824(oAplikaciaData)
            Case 3841
                ake = New KonverziaV3841(oAplikaciaData)
            Case 3842
                ake = New KonverziaV3842(oAplikaciaData)
            ' This is the only conversion here that also receives the current data version,
            ' AktualnaVerziaDat.
            Case 3843
                ake = New KonverziaV3843(oAplikaciaData, AktualnaVerziaDat)
        End Select
        ' A new object is created on every call, so callers get a separate instance each time.
        Return ake
    End Function
#End Region

#Region "konvertne AKE nadrocné pravidelné"
    ''' <summary>
    ''' Adds no recurring yearly conversions of its own and returns the base list unchanged.
    ''' </summary>
    Public Overrides Function DajKonverzneFunkcieRocnePravidelne() As List(Of ObneDor.Fw.Data.KonverzBase)
        Dim zoznam As List(Of ObneDor.Fw.Data.KonverzBase) = MyBase.DajKonverzneFunkcieRocnePravidelne()
        Return zoznam
    End Function
    ''' <summary>
    ''' Adds no recurring multi-year conversions of its own and returns the base list unchanged.
    ''' </summary>
    Public Overrides Function DajKonverzneFunkcieNadrocnePravidelne() As List(Of ObneDor.Fw.Data.KonverzBase)
        Dim zoznam As List(Of ObneDor.Fw.Data.KonverzBase) = MyBase.DajKonverzneFunkcieNadrocnePravidelne()
        Return zoznam
    End Function
    ''' <summary>
    ''' Conversions that must run after permissions are updated; only number 2542 is mapped, and
    ''' every other number returns Nothing.
    ''' </summary>
    Public Overrides Function DajKonverznuFunkciuNadrocnuPoAktualizaciiOpravneni(akeCislo As Integer) As ObneDor.Fw.Data.KonverzBase
        MyBase.DajKonverznuFunkciuNadrocnuPoAktualizaciiOpravneni(akeCislo)
        Dim ake As ObneDor.Fw.Data.KonverzBase = Nothing
        Select Case akeCislo
            Case 2542
                ake = New KonverziaV2542(oAplikaciaData)
        End Select
        Return ake
    End Function
    ''' <summary>
    ''' Runs cleanups and targeted conversions before the base structure update, then stamps the
    ''' data version of licensed modules when a conversion was carried out.
    ''' </summary>
    Public Overrides Sub AktualizujStrukturu()
        ' Orphan parameter rows are removed only when the PAM licence is present, and before the
        ' base update touches the structure.
        If CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppPam Then
            DeletePrazdneParametre("tOsoba", "tKmenParametre")
            DeletePrazdneParametre("tOsoba", "tPamKmenParametre")
            DeletePrazdneParametre("tPamPracovnyPomer", "tPamPracovnyPomerParametre")
        End If
        'v1237
        If AktualnaVerziaDat < 1237 Then
            ' Drops the indexes of tPredkontaciaHB only for data older than 1237, and before the
            ' base update runs.
            DbSchemaFunc.VymazIndexy(GetType(tPredkontaciaHB), oAplikaciaData)
        End If
        'v3841
        If AktualnaVerziaDat > 0 AndAlso AktualnaVerziaDat < 3841 AndAlso PotrebnaVerzia >= 3841 AndAlso (CoSpustit = EcoSpustit.Nemoze OrElse CoSpustit = EcoSpustit.NaPoslednejVerzii) Then
            ' Runs only when the data is older than 3841, the required version reaches 3841, and
            ' the run mode is Nemoze or NaPoslednejVerzii. A data version of 0 skips it. Example:
            ' data at 3840 with 3843 required in Nemoze mode runs 3841, then 3842, then 3843.
            Dim v3841 = New KonverziaV3841(oAplikaciaData)
            v3841.KonvertujVsetkyPravidla(eDruhKonverzie.Standardna)
        End If
        'v3842
        If AktualnaVerziaDat > 0 AndAlso AktualnaVerziaDat < 3842 AndAlso PotrebnaVerzia >= 3842 AndAlso (CoSpustit = EcoSpustit.Nemoze OrElse CoSpustit = EcoSpustit.NaPoslednejVerzii) Then
            Dim v3842 = New KonverziaV3842(oAplikaciaData)
            v3842.KonvertujVsetkyPravidla(eDruhKonverzie.Standardna)
        End If
        'v3843
        If AktualnaVerziaDat > 0 AndAlso PotrebnaVerzia >= 3843 AndAlso (CoSpustit = EcoSpustit.Nemoze OrElse CoSpustit = EcoSpustit.NaPoslednejVerzii) Then
            ' Unlike 3841 and 3842 there is no upper bound on the current version, so this runs on
            ' every qualifying call. It receives AktualnaVerziaDat to decide its work from that
            ' value.
            Dim v3843 = New KonverziaV3843(oAplikaciaData, AktualnaVerziaDat)
            v3843.KonvertujVsetkyPravidla(eDruhKonverzie.Standardna)
        End If
        ' The base update runs after the conversions above, so it sees the data they changed.
        MyBase.AktualizujStrukturu()
        ' Module data versions are stamped only after a conversion has been done, and only for the
        ' modules whose licence is present.
        If RobilSomKonverziu Then
            With CType(oAplikaciaData, AplikaciaDataEcosun)
                ' Every licensed module gets the same data version, 3865, whatever version it had
                ' before.
                If .Licencie.AppCrm Then .Licencie.AppCrmVerDat = 3865
                If .Licencie.AppVtz Then .Licencie.AppVtzVerDat = 3865
                If .Licencie.AppEsc Then .Licencie.AppEscVerDat = 3865
                If .Licencie.AppEsw Then .Licencie.AppEswVerDat = 3865
                If .Licencie.AppPam Then .Licencie.AppPamVerDat = 3865
                ' The licence changes are committed through the licence object's own session, cast
                ' to UnitOfWorkEcoSun.
                CType(.Licencie.Session, UnitOfWorkEcoSun).CommitChanges()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Deletes the rows of tabulka2 whose Rodic does not match the Oid of any row in tabulka1, so
    ''' parameter rows left without an owner are removed. Table names are inserted into the SQL text
    ''' as given.
    ''' </summary>
    Private Sub DeletePrazdneParametre(tabulka1 As String, tabulka2 As String)
        Dim sql As String
        ' Each engine gets its own SQL because the DELETE-with-join syntax differs between them.
        Select Case oAplikaciaData.SQLEngine
            Case eSQLEngineType.Fiebird
                ' The Firebird form quotes every identifier and deletes through an Oid IN subquery
                ' instead of a DELETE with a join.
                sql = $"Delete from ""{tabulka2}"" X where ""X"".""Oid"" In (Select ""P"".""Oid"" from ""{tabulka2}"" P left join ""{tabulka1}"" PP On ""P"".""Rodic"" = ""PP"".""Oid"" where ""PP"".""Oid"" Is null)"
            Case eSQLEngineType.MySql, eSQLEngineType.MariaDB
                ' MySQL and MariaDB accept a multi-table DELETE with the target alias P, which
                ' deletes only from tabulka2.
                sql = $"DELETE P FROM {tabulka2} P LEFT JOIN {tabulka1} PP ON PP.Oid = P.Rodic WHERE PP.Oid IS NULL"
            Case eSQLEngineType.MsSql
                sql = $"DELETE P FROM {tabulka2} P LEFT JOIN {tabulka1} PP ON PP.Oid = P.Rodic WHERE PP.Oid IS NULL"
            Case eSQLEngineType.SQLite
                ' The SQLite form deletes through an Oid IN subquery over the same left join.
                sql = $"DELETE FROM {tabulka2} WHERE Oid IN (SELECT P.Oid FROM {tabulka2} P LEFT JOIN {tabulka1} PP ON PP.Oid = P.Rodic WHERE PP.Oid IS NULL);"
            ' Any other engine leaves the method without running anything.
            Case Else
                Return
        End Select

        ' A failing delete is ignored, so the structure update goes on and orphan rows stay in the
        ' table.
        Try
            oAplikaciaData.UowStlpce.ExecuteNonQuery(sql)
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
