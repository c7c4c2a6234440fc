' Runs the data conversion that brings an application database up to the data version it needs.
' Konvertuj is the entry point. It locks a shared tKonverzia record, updates the schema and
' default database, and runs the versioned and regular conversion steps. It then fills catalogues
' and user permissions and finally releases the lock. Each step keeps the lock record, the running
' data version and the JeChybaPriKonverze flag in step. Overridable factory methods choose the
' conversion object for each version number, and progress is reported through the
' AktualizujProgress and AktualizujProgressSQL events.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports System.Runtime.InteropServices
Imports ObneDor.Fw.XpoOrm2.XpoOrm
Imports ObneDor.Fw.XpoOrm2

Public Class Konverzie
    Implements IDisposable
    ''' <summary>
    ''' Set by AktualizujStrukturu: True only when the schema branch actually ran in the current
    ''' call.
    ''' </summary>
    Public RobilSomKonverziu As Boolean = False
    Private _potrebnaVerzia As Integer = 0
    Public ReadOnly Property PotrebnaVerzia As Integer
        Get
            ' Read from the shared app data on every access, so it always reflects the current
            ' required version rather than a value cached at construction.
            PotrebnaVerzia = oAplikaciaData.SpolocneAppData.PotrebnaVerziaDat
        End Get
    End Property
    Public CoSpustit As EcoSpustit
    Private lSpravaDefaultDatabazu As SpravaDefaultDatabazy

    Public WithEvents lNacuvacXPO As TraceToInfo

    Public neChcemNacuvac As Boolean = False

    ''' <summary>
    ''' Denominator of the "(n/total)" block counter that Informuj appends to block headers.
    ''' </summary>
    Public CelkovoPocetBlokov As Integer = 5
    Public BlokovCounter As Integer = 0
    Public WithEvents DbSchemaFunc As DatabaseSchemaFunctions
    ''' <summary>
    ''' Snapshot taken in the constructor; the range loops in this class start from it.
    ''' </summary>
    Public AktualnaVerziaDat As Integer
    Public DatumPosledKonverzieDat As DateTime

    Public Event AktualizujProgress(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    Public Event AktualizujProgressSQL(info1 As String, infoValue As Integer)

    Public BolaZmenaUzivatelov As Boolean = False
    Public oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Checked after every conversion step; once True, the versioned and regular loops stop early
    ''' and Konvertuj skips the version write and remote initialization.
    ''' </summary>
    Public JeChybaPriKonverze As Boolean = False
    Public SpustitVymazReKey As Boolean
    Public infoProstredie As String = String.Empty

    Public Sub New(lAplikaciaData As AplikaciaData, lcoSpust As EcoSpustit)
        CoSpustit = lcoSpust
        oAplikaciaData = lAplikaciaData
        ' Suffix appended to progress headers so the user sees which year is being converted.
        infoProstredie = $" v roku {lAplikaciaData.Rok()}"
        AktualnaVerziaDat = oAplikaciaData.AktualnaVerziaDat
        DatumPosledKonverzieDat = oAplikaciaData.DatumPosledKonverzieDat
        ' Must run after DatumPosledKonverzieDat is copied, because it compares that date with the
        ' current year.
        ZistiDatumVerzieKonverzie()

        DbSchemaFunc = New DatabaseSchemaFunctions(oAplikaciaData, CoSpustit)

        ' With this set, Konvertuj attaches a TraceToInfo listener so SQL trace lines reach
        ' AktualizujProgressSQL during the conversion.
        neChcemNacuvac = True
    End Sub

    Private ltextSQL As String = String.Empty
    Public Const ExcutinSqltext = "Executing sql '"
    Public Const ResultSqltext = "Result:"
    Public Const timeString = "20.10.12 10:48:48.327"
    ''' <summary>
    ''' Cuts the timestamp and marker off an XPO trace line, assuming the line starts with a
    ''' timestamp as wide as timeString, then one separator, then the marker. With "Executing sql '"
    ''' the offset is 21 + 1 + 15 = 37 characters; with "Result:" it is 21 + 1 + 7 = 29. A line with
    ''' neither marker re-raises the previous ltextSQL.
    ''' </summary>
    Private Sub InfoTraceText(sender As Object, ltext As String)
        If ltext.Contains(ExcutinSqltext) = True Then
            ltextSQL = ltext.Substring(timeString.Length + 1 + ExcutinSqltext.Length)
        Else
            If ltext.Contains(ResultSqltext) = True Then
                ltextSQL = ltext.Substring(timeString.Length + 1 + ResultSqltext.Length)
            End If
        End If

        RaiseEvent AktualizujProgressSQL(ltextSQL, 0)
    End Sub

    Public Overridable Sub Konvertuj(Optional naplnenieCiselnikov As eNaplnenieCiselnikov = eNaplnenieCiselnikov.Klasicke)
        ' ZamkniKonverziu(True) returns False when another run holds the lock, which leads to the
        ' exception at the bottom.
        If ZamkniKonverziu(True) Then
            If neChcemNacuvac Then
                lNacuvacXPO = New TraceToInfo
                lNacuvacXPO.Start(True)
                AddHandler lNacuvacXPO.TraceTextInfo, AddressOf InfoTraceText
            End If

            ' Saved because AktualizujStrukturu may replace the default data layer with one that
            ' auto-creates the schema; it is restored at the end.
            Dim lDefaultLayer As IDataLayerSun = oAplikaciaData.DefaultDataLayerSun
            ' VyziadanaKonverzia = 2 skips the structure update and all conversion steps, and also
            ' skips the data initialization further down.
            If oAplikaciaData.SpolocneAppData.VyziadanaKonverzia = 2 Then
            Else
                AktualizujStrukturu()
                VykonajKonverzie(eRocneKonverzie.AjRocneAjNadrocne)
            End If

            If neChcemNacuvac Then
                RemoveHandler lNacuvacXPO.TraceTextInfo, AddressOf InfoTraceText
                lNacuvacXPO.Stop()
            End If

            Dim lAppRok As AppRok = oAplikaciaData.ROT.AppRok
            ' The year counts as inactive when FENREVEL or PU initialization is missing, or JU
            ' initialization is missing.
            Dim jeAdeNeaktivny As Boolean = Not (lAppRok.InicializaciaFENREVEL <> eInicializaciaRoka.Ziadna AndAlso lAppRok.InicializaciaPU <> eInicializaciaRoka.Ziadna) OrElse lAppRok.InicializaciaJU = eInicializaciaRoka.Ziadna
            ' A year counts as a "start" year when its description begins with "start " in any
            ' letter case.
            Dim jeAdeStartOST As Boolean = oAplikaciaData.ROT.AppRok.PopisRoku.IsNotEmpty AndAlso oAplikaciaData.ROT.AppRok.PopisRoku.ToLower().StartsWith("start ")
            Dim jeJedinyRokStartOST As Boolean = oAplikaciaData.ROTDict.HlavneRoky.Count = 1 AndAlso jeAdeStartOST

            If oAplikaciaData.SpolocneAppData.VyziadanaKonverzia = 2 Then
            Else
                ' Initialization is skipped for an inactive start year, unless it is the only main
                ' year.
                If jeAdeNeaktivny AndAlso jeAdeStartOST = True AndAlso Not jeJedinyRokStartOST Then
                    'Nič nerobím
                Else
                    If oAplikaciaData.SpolocneAppData.VypniKonverziePriStarte Then
                        'Nič nerobím
                    Else
                        InicializaciaDat(naplnenieCiselnikov)
                        If JeChybaPriKonverze = False Then
                            ' Same trigger as in InicializaciaDat and AktualizujStrukturu. For
                            ' example, current version 5 with required 7 qualifies, and so does a
                            ' forced request (1), a year change or a user change.
                            If AktualnaVerziaDat < 1 Or AktualnaVerziaDat < PotrebnaVerzia Or oAplikaciaData.SpolocneAppData.VyziadanaKonverzia = 1 Or JeZmenaRokaKOnverzie = True Or BolaZmenaUzivatelov = True Then
                                oAplikaciaData.ZapisNovuVerziuDat(0)
                                PoznacVerziu()
                                ' The argument is True only when the snapshot version is 0.
                                InicializaciaDatRemote(AktualnaVerziaDat = 0)
                            End If
                        End If
                    End If
                End If
            End If
            ' Releases the lock and stamps the end time and duration on the tKonverzia record.
            ZamkniKonverziu(False)
            oAplikaciaData.NastavDefaultDataLayerSun(lDefaultLayer)
        Else
            Throw New Exception(My.Resources.Práve_prebieha_konverzia + oKonverzia.ZaciatokKonverzie.ToString())
        End If

    End Sub
    ''' <summary>
    ''' Keeps a rolling konverzie.log in the log directory, with one line per run that ends with the
    ''' framework version. It reports the update through MonitorBackgroundWorker only when that
    ''' version differs from the last logged line. Each of the three steps has its own Try, so a
    ''' failure skips only that step.
    ''' </summary>
    Private Sub PoznacVerziu()
        Try
            Dim lSpunFwVerzia = ObnedorFwVerzia()
            Dim lPath = IO.Path.Combine(oAplikaciaData.Cesty.LogDir, "konverzie.log")
            Try
                If RunFromVS = False Then
                    Dim lLastRecord = String.Empty
                    If IO.File.Exists(lPath) Then
                        ' The last line is read before this run appends its own, so the comparison
                        ' is against the previous run. ReadAllLines strips the vbCrLf, so EndsWith
                        ' matches the version at the end of the line.
                        lLastRecord = IO.File.ReadAllLines(lPath).LastOrDefault()
                    End If
                    If lLastRecord.IsEmpty OrElse Not lLastRecord.EndsWith(lSpunFwVerzia) Then
                        Using lMonitor As New MonitorBackgroundWorker(oAplikaciaData)
                            lMonitor.ZapisAktualizaciu(lSpunFwVerzia, oAplikaciaData.SpolocneAppBase.Typ)
                        End Using

                        If oAplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
                            Using lMonitor As New MonitorBackgroundWorker(oAplikaciaData)
                                Dim lPopis = String.Empty
                                Dim lDatabase As String = "?"
                                ' The runtime type is checked by name and the member chain is
                                ' late-bound through Object, so only that subtype supplies the
                                ' organization name; otherwise "?" is reported.
                                If oAplikaciaData.GetType().Name = "AplikaciaDataEcosun" Then
                                    lDatabase = CType(oAplikaciaData, Object).Nastavenia.Global.VlastnaOrganizacia.Nazov.ToString()
                                End If
                                lPopis = If(lPopis.Length > 100, lPopis.Substring(0, 100), lPopis)
                                lMonitor.ZapisAktualizaciu($"Firebird - {lDatabase}", oAplikaciaData.SpolocneAppBase.Typ)
                            End Using
                        End If
                    End If

                End If

            Catch ex As Exception

            End Try
            Try
                ' The version is placed last in the line on purpose, because the EndsWith check
                ' above relies on it.
                Dim infoSk As String = $"{Now.ToString("dd.MM.yyyy HH:mm")} - {oAplikaciaData.AktualneDatoveProstredie?.Databaza} - vyžiadaná konverzia: {AnoNie(oAplikaciaData.SpolocneAppData.VyziadanaKonverzia = 1).ToLower()}; aktuálna verzia dát: {AktualnaVerziaDat}; potrebná verzia dát: {PotrebnaVerzia}; ADE rok: {oAplikaciaData.Rok()}; verzia: {lSpunFwVerzia}{vbCrLf}"
                IO.File.AppendAllText(lPath, infoSk)
            Catch ex As Exception

            End Try
            Try
                Dim maximumRows As Integer = 100
                Dim pomLines = IO.File.ReadAllLines(lPath)
                If pomLines.Count > maximumRows Then
                    IO.File.WriteAllLines(lPath, pomLines.Reverse().Take(maximumRows).Reverse())
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Base step for filling catalogues, run only when CoSpustit is Vsetko or LenCiselnikoveData.
    ''' Subclasses can override it to add their own catalogues.
    ''' </summary>
    Public Overridable Sub NaplnenieDatPoPoradi(lenRocne As eRocneKonverzie, Optional naplnenieCiselnikov As eNaplnenieCiselnikov = eNaplnenieCiselnikov.Klasicke)
        If CoSpustit = EcoSpustit.Vsetko Or CoSpustit = EcoSpustit.LenCiselnikoveData Then
            ' A value of -1 opens a new block (Informuj adds the "(n/total)" counter), and "100"
            ' is passed as the block's size text.
            ZobrazPriebehPriNaplnaniDat(My.Resources.Prebieha_inicializácia_číselní + infoProstredie, String.Empty, "100", -1)
            ZobrazPriebehPriNaplnaniDat(My.Resources.Aktualizácia_dát + infoProstredie, String.Empty, String.Empty, 1)
            Inicializacia.DataVytvor(oAplikaciaData)

            ZobrazPriebehPriNaplnaniDat(My.Resources.Systémové_oprávnenia + infoProstredie, String.Empty, String.Empty, 1)
            Opravnenie.VytvorCiselnikZakladnychOpravneni(oAplikaciaData)
        End If
    End Sub

    ''' <summary>
    ''' With ako False it first creates the administrators group, the administrator user and the
    ''' system user. In both cases it then rebuilds permissions for all users and reloads the
    ''' current user's permissions.
    ''' </summary>
    Public Overridable Sub PoNaplnenieDatPoPoradi(ako As Boolean)
        If CoSpustit = EcoSpustit.Vsetko Or CoSpustit = EcoSpustit.LenNaplnanieOpravneni Then
            If Not (ako) Then
                Inicializacia.SkupinaVytvor(My.Resources.Administrátori, eTypUzivatel.AdminSkupina, oAplikaciaData, Nothing)
                Inicializacia.UzivatelVytvor(My.Resources.Administrátor, eTypUzivatel.AdminUzivatel, oAplikaciaData)
                Inicializacia.UzivatelVytvor("Systém", eTypUzivatel.AdminSystem, oAplikaciaData)
            End If

            NaplnOpravneniaUzivatelov()
            oAplikaciaData.NacitajOpravnenieAktualnehoUzivatela(False)
        End If
    End Sub
    Public Overridable Sub VytvorCiselnikOpravneniAgendy()
    End Sub
    ''' <summary>
    ''' A positive infoValue is replaced by a running position that grows by 10 per call, so two
    ''' calls with 1 report 10 and then 20. Zero or negative values, such as the -1 block marker,
    ''' pass through unchanged.
    ''' </summary>
    Public Sub ZobrazPriebehPriNaplnaniDat(info1 As String, info2 As String, info3 As String, infoValue As Integer)
        If infoValue > 0 Then
            PoradiVProgrese += 10
        End If
        Informuj(info1, info2, info3, CInt(IIf(infoValue > 0, PoradiVProgrese, infoValue)), False, False)
    End Sub

    Private JeZmenaRokaKOnverzie As Boolean = False

    Private xpcKoverzia As XPCollectionSun = Nothing
    Private oKonverzia As tKonverzia
    ''' <summary>
    ''' A year change is detected only when a previous conversion date exists. For example, a last
    ''' conversion in December followed by a start in January of the next year sets the flag and
    ''' forces a conversion.
    ''' </summary>
    Private Sub ZistiDatumVerzieKonverzie()
        JeZmenaRokaKOnverzie = False
        If (DatumPosledKonverzieDat <> Date.MinValue) = True Then
            If Now.Year <> DatumPosledKonverzieDat.Year Then
                JeZmenaRokaKOnverzie = True
            End If
        End If
    End Sub

    Public PoradiVProgrese As Integer = 0
    Public Overridable Sub InicializaciaDat(Optional naplnenieCiselnikov As eNaplnenieCiselnikov = eNaplnenieCiselnikov.Klasicke)
        ' Uses the same trigger as Konvertuj and AktualizujStrukturu, so all three agree on
        ' whether this start needs work.
        If AktualnaVerziaDat < 1 Or AktualnaVerziaDat < PotrebnaVerzia Or oAplikaciaData.SpolocneAppData.VyziadanaKonverzia = 1 Or JeZmenaRokaKOnverzie = True Or BolaZmenaUzivatelov = True Then
            NaplnenieDatPoPoradi(eRocneKonverzie.AjRocneAjNadrocne, naplnenieCiselnikov)
            Try

            Catch ex As Exception
                Throw
            End Try
        End If
    End Sub
    Public Overridable Sub InicializaciaDatRemote(Optional jePrveZapnutie As Boolean = False)
    End Sub

    ''' <summary>
    ''' Informuj is wired to the schema helper only while the schema update runs.
    ''' </summary>
    Private Sub UpdateSchema()
        AddHandler DbSchemaFunc.Informuj, AddressOf Informuj
        DbSchemaFunc.UpdateDatabaseSchema2(oAplikaciaData)
        RemoveHandler DbSchemaFunc.Informuj, AddressOf Informuj

    End Sub
    ''' <summary>
    ''' Rebuilds permissions in a single unit of work. IDs are assigned first, then users and groups
    ''' are processed in two passes, each committed separately. Progress is reported per login, and
    ''' the block is closed with -2.
    ''' </summary>
    Private Sub NaplnOpravneniaUzivatelov()
        Opravnenie.VytvorCiselnikZakladnychOpravneni(oAplikaciaData)
        Using lUnitOfWorkSun As New UnitOfWorkSun(oAplikaciaData)
            NaplnIDUzivatelov(lUnitOfWorkSun)

            Dim lZoznamUzivatelov As New XPCollectionSun(lUnitOfWorkSun, GetType(tUzivatel), True)
            ' The block size is count + 1. The final "saving" step reports count (infoValue - 1)
            ' just before the commit.
            Dim infoValue As Integer = lZoznamUzivatelov.Count + 1

            Informuj(My.Resources.Prebieha_inicializácia_oprávne + infoProstredie, String.Empty, infoValue.ToString(), -1, False, False)

            Dim lPoradie As Integer = 0

            ' Permission type collections are loaded once and shared by both passes.
            Dim lOpravneniaTypy As New XPCollection(Of tOpravnenieTyp)(lUnitOfWorkSun, True)
            Dim lOpravneniaAgendaTypy As New XPCollection(Of tOpravnenieAgendaTyp)(lUnitOfWorkSun, True)

            For Each lUzivatel As tUzivatelBase In lZoznamUzivatelov
                ' The last argument tells Opravnenie that only permissions are being filled.
                Opravnenie.InicializujOpravnenia(lUzivatel, lUnitOfWorkSun, lOpravneniaTypy, lOpravneniaAgendaTypy, CoSpustit = EcoSpustit.LenNaplnanieOpravneni)
                lPoradie += 1
                Informuj(lUzivatel.LoginMeno, String.Empty, String.Empty, lPoradie, False, False)
                lUzivatel.Save()
            Next

            Informuj(My.Resources.Ukladám_dáta, String.Empty, String.Empty, infoValue - 1, False, False)
            lUnitOfWorkSun.CommitChanges()
            Informuj(String.Empty, String.Empty, String.Empty, -2, False, False)

            lZoznamUzivatelov = New XPCollectionSun(lUnitOfWorkSun, GetType(tUzivatelSkupina), True)
            infoValue = lZoznamUzivatelov.Count + 1

            Informuj(My.Resources.Prebieha_inicializácia_oprávne0, String.Empty, infoValue.ToString(), -1, False, False)

            lPoradie = 0
            For Each lUzivatel As tUzivatelBase In lZoznamUzivatelov
                Opravnenie.InicializujOpravnenia(lUzivatel, lUnitOfWorkSun, lOpravneniaTypy, lOpravneniaAgendaTypy, CoSpustit = EcoSpustit.LenNaplnanieOpravneni)
                lPoradie += 1
                Informuj(lUzivatel.LoginMeno, String.Empty, String.Empty, lPoradie, False, False)
                lUzivatel.Save()
            Next

            Informuj(My.Resources.Ukladám_dáta, String.Empty, String.Empty, infoValue - 1, False, False)
            lUnitOfWorkSun.CommitChanges()

            Dim lKonverzia As KonverzBase
            Dim lPrveCisloVerzieKonverzie As Integer = AktualnaVerziaDat
            Dim lPosledneCisloVerzieKonverzie As Integer = PotrebnaVerzia

            ' Both bounds are inclusive. With current version 0 and required 3, numbers 0 to 3 are
            ' tried, but the base factory returns an object only for 1.
            For i As Integer = lPrveCisloVerzieKonverzie To lPosledneCisloVerzieKonverzie

                lKonverzia = DajKonverznuFunkciuNadrocnuPoAktualizaciiOpravneni(i)
                If lKonverzia IsNot Nothing Then
                    Try
                        lKonverzia.KonvertujVsetkyPravidla(eDruhKonverzie.Žiadne)
                    Catch ex As Exception
                        Throw
                    End Try

                    If JeChybaPriKonverze Then
                        Exit For
                    End If
                End If
            Next

            Informuj(String.Empty, String.Empty, String.Empty, -2, False, False)
        End Using
    End Sub

    ''' <summary>
    ''' Assigns IDs to users and then to groups. maxcislo is passed ByRef, so group numbering
    ''' continues after the last user number.
    ''' </summary>
    Private Sub NaplnIDUzivatelov(lUnitOfWorkSun As UnitOfWorkSun)
        Dim maxcislo As Integer
        maxcislo = tUzivatelBase.GetMaxcisloIdUzivatela(lUnitOfWorkSun)
        Dim lZoznamUzivatelov As XPCollectionSun = New XPCollectionSun(lUnitOfWorkSun, GetType(tUzivatel), True)
        NaplnIDUzivatelovExtracted(lZoznamUzivatelov, maxcislo)

        lZoznamUzivatelov = New XPCollectionSun(lUnitOfWorkSun, GetType(tUzivatelSkupina), True)
        NaplnIDUzivatelovExtracted(lZoznamUzivatelov, maxcislo)

        lUnitOfWorkSun.CommitChanges()
    End Sub

    ''' <summary>
    ''' Only entries with an empty Id get one. The number is padded with "0000", and the last three
    ''' characters are kept.
    ''' </summary>
    Private Shared Sub NaplnIDUzivatelovExtracted(ZoznamUzivatelov As XPCollectionSun, ByRef maxcislo As Integer)
        Dim idx As Integer = 0
        For Each Uzivatel As tUzivatelBase In ZoznamUzivatelov
            If String.IsNullOrEmpty(Uzivatel.Id) Then
                maxcislo += 1
                idx = maxcislo
                idx = tUzivatelBase.GetPomCislo(Uzivatel, maxcislo)
                Dim sId As String = "0000" + idx.ToString.Trim()
                ' For example, 12 becomes "000012" and then "012". Numbers above 999 keep only
                ' their last three digits, so 1234 becomes "234".
                sId = sId.Substring(sId.Length - 3, 3)
                Uzivatel.Id = sId
                Uzivatel.Save()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Refreshes the default database with ObnovZDefAll and then closes its connection. The
    ''' informuj handler stays attached until Dispose removes it.
    ''' </summary>
    Private Sub AktualizujDefaultDatabazu()
        lSpravaDefaultDatabazu = New SpravaDefaultDatabazy(oAplikaciaData)
        AddHandler lSpravaDefaultDatabazu.informuj, AddressOf Informuj
        lSpravaDefaultDatabazu.ObnovZDefAll(False, False)
        lSpravaDefaultDatabazu.UkoncSpojenie()
    End Sub

    ''' <summary>
    ''' Runs when the shared conversion trigger holds. The schema branch runs for Vsetko or
    ''' LenStrukturuDBF, and the default database branch runs for Vsetko or LenDefaultSDF.
    ''' </summary>
    Public Overridable Sub AktualizujStrukturu()
        RobilSomKonverziu = False
        If AktualnaVerziaDat < 1 Or AktualnaVerziaDat < PotrebnaVerzia Or oAplikaciaData.SpolocneAppData.VyziadanaKonverzia = 1 Or JeZmenaRokaKOnverzie = True Or BolaZmenaUzivatelov = True Then
            If CoSpustit = EcoSpustit.Vsetko Or CoSpustit = EcoSpustit.LenStrukturuDBF Then
                ' AutoCreateOption.DatabaseAndSchema lets XPO create the missing database and
                ' tables. Konvertuj later puts back the layer it saved.
                oAplikaciaData.NastavDefaultDataLayerSun(oAplikaciaData.SpolocneAppData.ConnectStringSun, AutoCreateOption.DatabaseAndSchema)
                Dim lUnitOfWork As New UnitOfWorkSun(oAplikaciaData)

                UpdateSchema()

                RobilSomKonverziu = True

                Try

                Catch ex As Exception
                    Throw
                End Try


                lUnitOfWork.CommitChanges()
            End If
            If CoSpustit = EcoSpustit.Vsetko Or CoSpustit = EcoSpustit.LenDefaultSDF Then
                AktualizujDefaultDatabazu()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only the per-year steps. It exits early when the year's previous data version is 0 or
    ''' already at the required version.
    ''' </summary>
    Public Sub VykonajRocneKonverzie()
        VykonajKonverzie(eRocneKonverzie.LenRocne)
    End Sub
    Private Sub VykonajKonverzie(lenrocne As eRocneKonverzie)
        ' A year change or a user change forces the steps to run, even when the version numbers
        ' say nothing is needed.
        If JeZmenaRokaKOnverzie = True Or BolaZmenaUzivatelov = True Then
            'tam sa bude chceť robiť konverzia
        Else
            If lenrocne = eRocneKonverzie.LenRocne Then
                ' For the yearly run, 0 means there is no pending previous-year version.
                If oAplikaciaData.ROT.AppRok.VerziaDatRokuPred = 0 Or oAplikaciaData.ROT.AppRok.VerziaDatRokuPred >= PotrebnaVerzia Then
                    Exit Sub
                End If
            Else
                If AktualnaVerziaDat >= PotrebnaVerzia Then
                    Exit Sub 'netreba konvertovať
                End If
            End If
        End If

        ' The order is fixed: versioned yearly steps, then regular yearly steps, then, except for
        ' LenRocne, versioned and regular cross-year steps.
        VykonajVsetkyRocneKonverzneFunkcie()
        VykonajVsetkyPravidelneRocneKonverzneFunkcie()  'AktualnaVerzia sa nemeni
        If lenrocne = eRocneKonverzie.LenRocne Then
            Exit Sub
        End If
        VykonajVsetkyNadrocneKonverzneFunkcie()
        VykonajVsetkyPravidelneNadrocneKonverzneFunkcie()  'AktualnaVerzia sa nemeni

    End Sub
    Private Sub VykonajVsetkyRocneKonverzneFunkcie()
        Dim lKonverzia As KonverzBase
        ' Walks from the year's previous data version to the required version, inclusive. It then
        ' clears VerziaDatRokuPred to 0, which makes a later VykonajRocneKonverzie exit early.
        If oAplikaciaData.ROT.AppRok.VerziaDatRokuPred <> 0 Then
            For i As Integer = oAplikaciaData.ROT.AppRok.VerziaDatRokuPred To PotrebnaVerzia
                lKonverzia = DajKonverznuFunkciuRocnu(i)
                If lKonverzia IsNot Nothing Then
                    ' BolZvuk is reset before each step.
                    oAplikaciaData.SpolocneAppData.BolZvuk = False
                    Try
                        ' The Boolean result is not used; only JeChybaPriKonverze decides whether
                        ' the loop stops.
                        If lKonverzia.KonvertujVsetkyPravidla(eDruhKonverzie.Žiadne) Then
                        End If
                    Catch ex As Exception
                        Throw
                    End Try
                    If JeChybaPriKonverze Then Exit For
                End If
            Next
            oAplikaciaData.ROT.AppRok.VerziaDatRokuPred = 0
        End If

    End Sub

    Private Sub VykonajVsetkyNadrocneKonverzneFunkcie()
        Dim lKonverzia As KonverzBase
        ' Walks from the snapshot data version to the required version, inclusive, and stops at
        ' the first step that sets JeChybaPriKonverze.
        For i As Integer = AktualnaVerziaDat To PotrebnaVerzia
            lKonverzia = DajKonverznuFunkciuNadrocnu(i)
            If lKonverzia IsNot Nothing Then
                oAplikaciaData.SpolocneAppData.BolZvuk = False
                Try
                    If lKonverzia.KonvertujVsetkyPravidla(eDruhKonverzie.Žiadne) Then

                    End If
                Catch ex As Exception
                    Throw
                End Try

                If JeChybaPriKonverze Then
                    Exit Sub
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs every step from the regular yearly list each time conversions proceed, independent of
    ''' version numbers. The base list is empty.
    ''' </summary>
    Private Sub VykonajVsetkyPravidelneRocneKonverzneFunkcie()
        Dim lKonverzia As KonverzBase
        For Each lKonverzia In DajKonverzneFunkcieRocnePravidelne()
            If lKonverzia IsNot Nothing Then
                Try
                    If lKonverzia.KonvertujVsetkyPravidla(eDruhKonverzie.Žiadne) Then

                    End If
                Catch ex As Exception
                    Throw
                End Try
                If JeChybaPriKonverze Then
                    Exit Sub
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same as the yearly regular runner, but over the cross-year list. It also runs on every
    ''' proceeding conversion, and its base list is empty.
    ''' </summary>
    Private Sub VykonajVsetkyPravidelneNadrocneKonverzneFunkcie()
        Dim lKonverzia As KonverzBase
        For Each lKonverzia In DajKonverzneFunkcieNadrocnePravidelne()
            If lKonverzia IsNot Nothing Then
                Try
                    If lKonverzia.KonvertujVsetkyPravidla(eDruhKonverzie.Žiadne) Then

                    End If
                Catch ex As Exception
                    Throw
                End Try
                If JeChybaPriKonverze Then
                    Exit Sub
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Version-number factory for steps run after permissions are rebuilt. The base maps only
    ''' number 1 to a plain KonverzBase, and subclasses override it per version.
    ''' </summary>
    Public Overridable Function DajKonverznuFunkciuNadrocnuPoAktualizaciiOpravneni(akeCislo As Integer) As KonverzBase
        DajKonverznuFunkciuNadrocnuPoAktualizaciiOpravneni = Nothing
        Select Case akeCislo
            Case 1
                DajKonverznuFunkciuNadrocnuPoAktualizaciiOpravneni = New KonverzBase(oAplikaciaData)

            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Version-number factory for cross-year steps. A result of Nothing makes the caller skip that
    ''' number.
    ''' </summary>
    Public Overridable Function DajKonverznuFunkciuNadrocnu(akeCislo As Integer) As KonverzBase
        DajKonverznuFunkciuNadrocnu = Nothing

        Select Case akeCislo
            Case 1
                DajKonverznuFunkciuNadrocnu = New KonverzBase(oAplikaciaData)

            Case Else
                'Ak nemá sa robiť nič v tejto verzii tak ReturnNothing uvedieme, aby sa zapísala verzia na ktorú prechodíme
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Version-number factory for per-year steps, used by VykonajVsetkyRocneKonverzneFunkcie.
    ''' </summary>
    Public Overridable Function DajKonverznuFunkciuRocnu(akeCislo As Integer) As KonverzBase
        DajKonverznuFunkciuRocnu = Nothing

        Select Case akeCislo
            Case 1
                DajKonverznuFunkciuRocnu = New KonverzBase(oAplikaciaData)

            Case Else
                'Ak nemá sa robiť nič v tejto verzii tak ReturnNothing uvedieme, aby sa zapísala verzia na ktorú prechodíme
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' Subclasses return the steps that run on every conversion, whatever the version.
    ''' </summary>
    Public Overridable Function DajKonverzneFunkcieRocnePravidelne() As List(Of KonverzBase)
        'ako všetky regulárne funkcie
        Dim lAllRecords As New List(Of KonverzBase)
        Return lAllRecords

    End Function

    Public Overridable Function DajKonverzneFunkcieNadrocnePravidelne() As List(Of KonverzBase)
        'ako všetky regulárne funkcie
        Dim lAllRecords As New List(Of KonverzBase)
        Return lAllRecords

    End Function
    Private pomUnitOfWorkSun As UnitOfWorkSun
    ''' <summary>
    ''' Lazily opens a private unit of work and uses the single tKonverzia record, creating one if
    ''' the table is empty. Unlocking always returns True. Locking returns True, and marks the run
    ''' as started, only when ZamokData.Zamkni returns False.
    ''' </summary>
    Public Function ZamkniKonverziu(Zamkni As Boolean) As Boolean
        If xpcKoverzia Is Nothing Then
            pomUnitOfWorkSun = New UnitOfWorkSun(oAplikaciaData)
            xpcKoverzia = New XPCollectionSun(pomUnitOfWorkSun, GetType(tKonverzia))
        End If
        If xpcKoverzia IsNot Nothing Then
            If xpcKoverzia.Count > 0 Then
                oKonverzia = xpcKoverzia(0)
            Else
                oKonverzia = New tKonverzia(xpcKoverzia.Session)
                xpcKoverzia.Add(oKonverzia)
            End If

            If Zamkni = False Then
                ZamokData.Odomkni(oKonverzia, oAplikaciaData)
                ZapisNacitajKonverziu(xpcKoverzia, 0)
                Return True
            Else
                If ZamokData.Zamkni(oKonverzia, oAplikaciaData) = False Then
                    ZapisNacitajKonverziu(xpcKoverzia, 1)
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' With 1, it records the start time, clears the end time and duration, and stores the current
    ''' user. With any other value, it records the end time and the duration. For example, a start
    ''' at 10:00 and an end at 10:05 give 5 minutes. It then commits the record's own unit of work.
    ''' </summary>
    Public Sub ZapisNacitajKonverziu(xpcKoverzia As XPCollectionSun, ByVal prebieha As Integer)
        oKonverzia.PrebiehaKonvevrzia = prebieha

        If prebieha = 1 Then
            oKonverzia.ZaciatokKonverzie = Now
            oKonverzia.KoniecKonverzie = Date.MinValue
            oKonverzia.TrvanieKonverzie = TimeSpan.Zero
            oKonverzia.Uzivatel = oAplikaciaData.Uzivatel(pomUnitOfWorkSun)
        Else
            oKonverzia.KoniecKonverzie = Now
            oKonverzia.TrvanieKonverzie = oKonverzia.KoniecKonverzie - oKonverzia.ZaciatokKonverzie
            oKonverzia.Uzivatel = Nothing

        End If

        oKonverzia.Save()
        CType(oKonverzia.Session, UnitOfWorkSun).CommitChanges()
    End Sub

    Public Sub InformujSql(info1 As String, infoValue As Integer)
        ' UI messages are pumped before the event is raised, so the progress display can repaint
        ' during long SQL work.
        Application.DoEvents()
        RaiseEvent AktualizujProgressSQL(info1, infoValue)
    End Sub
    ''' <summary>
    ''' A value of -1 marks a block header. The counter is incremented and appended, so the third
    ''' block of 5 becomes "text (3/5)". Cancel and Progress2 are not forwarded; False is always
    ''' raised.
    ''' </summary>
    Public Sub Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

        If infoValue = -1 Then
            BlokovCounter += 1
            info1 = (String.Format("{0} ({1}/{2})", info1, BlokovCounter.ToString, CelkovoPocetBlokov.ToString))
        End If
        RaiseEvent AktualizujProgress(info1, info2, info3, infoValue, False, False)
    End Sub
    Public Sub Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer)
        RaiseEvent AktualizujProgress(info1, info2, info3, infoValue, False, False)
    End Sub

    ''' <summary>
    ''' The base returns False; subclasses supply remote initialization.
    ''' </summary>
    Protected Overridable Function InitRemoteData(lAplikaciaData As AplikaciaData, lProstredieOid As Guid, lLoginMeno As String, lHeslo As String, jePrveZapnutie As Boolean) As Boolean
        Return False
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Detaches the handler added in AktualizujDefaultDatabazu, then disposes the
                ' lock's unit of work and collection created in ZamkniKonverziu.
                If Not IsNothing(lSpravaDefaultDatabazu) Then
                    RemoveHandler lSpravaDefaultDatabazu.informuj, AddressOf Informuj
                End If

                If Not IsNothing(pomUnitOfWorkSun) Then
                    pomUnitOfWorkSun.Dispose()
                End If
                If Not IsNothing(xpcKoverzia) Then
                    xpcKoverzia.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
