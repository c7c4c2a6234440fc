' This is the EcoSun variant of SpolocneAppData. It creates the fiscal object and the settings
' lazily, and on the first settings load it pushes their Global values into the shared filter,
' permission and license globals through NastavPodlaPrametrov; DajPristupovePrava rebuilds the
' user's rights and repeats that push. NastavDaty turns the presence of marker .dat files beside
' the DLL into boolean switches. The class also merges tUctovnyRok records into the year
' dictionary, starts exchange-rate list downloads either synchronously or through a background
' loader, and stops that loader on Dispose.
Imports System.IO
Imports DevExpress.Xpo
Imports FinstatApi
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.GlobalData

Public Class SpolocneAppDataEcoSun
    Inherits SpolocneAppData


    Public PocitalDochadzku As Boolean = False

    Private _Fiscal As FiscalEcoSun
    ''' <summary>
    ''' The instance is created on first read, but with pDispose = True the getter only returns the
    ''' existing instance or Nothing and never constructs one, so teardown code can look for it
    ''' without creating it.
    ''' </summary>
    Public Overloads ReadOnly Property Fiscal(Optional pDispose As Boolean = False) As FiscalEcoSun
        Get
            If _Fiscal Is Nothing Then
                If Not pDispose Then _Fiscal = New FiscalEcoSun
            End If
            Return _Fiscal
        End Get
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Nastavenia EcoSun aplikácie, načítava sa lazy
    ''' </summary>
    Private _nastavenia As NastaveniaEcoSun
    ''' <summary>
    ''' Guards the lazy load so that concurrent first reads create and apply the settings only once.
    ''' </summary>
    Private ReadOnly _nastaveniaLock As New Object()
    Public ReadOnly Property Nastavenia As NastaveniaEcoSun
        Get
            SyncLock _nastaveniaLock
                If _nastavenia Is Nothing Then
                    ' The field is assigned before NastavPodlaPrametrov runs because that method
                    ' reads _nastavenia directly and would fail on Nothing.
                    _nastavenia = New NastaveniaEcoSun(oAplikaciaData)
                    Try
                        ' Po prvom správnom načítaní nastavení ich aplikujeme, je to dôležité pri starte aplikácie
                        NastavPodlaPrametrov()
                    Catch
                        ' The field is reset before rethrowing, so the next read retries the whole
                        ' load instead of returning settings whose values were never applied.
                        _nastavenia = Nothing
                        Throw
                    End Try
                End If
                Return _nastavenia
            End SyncLock
        End Get
    End Property
    ''' <summary>
    ''' Získa aktuálny kurz medzi zadanými menami ak sú zadané.
    ''' </summary>
    ''' <param name="request"></param>
    ''' <returns></returns>
    Public Function NacitajKurzMedziInymiMenami(request As ReadKLFromFrankfurter.clsFrankfurterKurzReq) As ReadKLFromFrankfurter.clsFrankfurterKurzRsp

        ' Passes the request unchanged to ReadKLFromFrankfurter; this class adds no caching or
        ' error handling around it.
        Return ReadKLFromFrankfurter.VypocitajKurzFrankfurterSync(request)

    End Function
    ''' <summary>
    ''' Načíta kurzovný lístok najaktuálnejší z ECB.
    ''' </summary>
    ''' <returns></returns>
    Public Function NacitajKurzListok() As Boolean
        ' This overload fixes the download range at Den1.
        Return NacitajKurzListok(ReadKLFromECB.eRozsahStiahnutiaECB.Den1)
    End Function


    ''' <summary>
    ''' The year comes from the local clock via Now, the second argument is always False, and the
    ''' Boolean from StiahniKLsync is returned as is.
    ''' </summary>
    Public Function NacitajKurzListok(rozsah As ReadKLFromECB.eRozsahStiahnutiaECB) As Boolean
        Dim lStahni As New ReadKLFromECB
        'vdaka eRozsahStiahnutiaECB.Den1 zostavi zoznam za par dni, takže i ked pracujeme s datumom 1.1.2026 i tak to bude v poriadku
        Return lStahni.StiahniKLsync(rozsah, False, Now.Year, oAplikaciaData)
    End Function

    ''' <summary>
    ''' The background loader is created by the first NacitajKurzListokNaPozadi call and kept until
    ''' Dispose stops it.
    ''' </summary>
    Private WithEvents _oNacitavanieKL As NacitavanieKLAutomatom
    Public Sub NacitajKurzListokNaPozadi()
        ' Repeated calls reuse the same loader and only ask it to load again.
        If _oNacitavanieKL Is Nothing Then _oNacitavanieKL = New NacitavanieKLAutomatom(oAplikaciaData)
        If _oNacitavanieKL IsNot Nothing Then _oNacitavanieKL.NacitajKurzListok()

    End Sub


    Public Overrides Function VytvorUOWPodlaRoka(ByVal in_AplikaciaData As Fw.Data.AplikaciaData, ByVal in_Rok As String, ByVal in_AppTyp As Fw.Base.eAplikaciaTyp, Optional lobdobie As String = "1") As Fw.Data.UnitOfWorkSun
        ' Year-specific unit-of-work creation is delegated entirely to DatoveFunkcieEcosun;
        ' lobdobie defaults to "1".
        Return DatoveFunkcieEcosun.VytvorUOWPodlaRoka(in_AplikaciaData, in_Rok, in_AppTyp, lobdobie)
    End Function

    ''' <summary>
    ''' Returns Nothing before NacitajKurzListokNaPozadi has run and again after Dispose.
    ''' </summary>
    Public ReadOnly Property oNacitavanieKL As NacitavanieKLAutomatom
        Get
            If _oNacitavanieKL IsNot Nothing Then
                Return _oNacitavanieKL
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Copies the Global settings record into shared globals. Precondition: _nastavenia must
    ''' already be set, because it is read directly and not through Nastavenia. When Global is
    ''' Nothing, none of the globals change.
    ''' </summary>
    Public Sub NastavPodlaPrametrov()
        If _nastavenia.Global IsNot Nothing Then
            'Nastavenie globálnych premnených hodnotami z nastavení po prihlásení
            If _nastavenia.Global.FixFilter And oAplikaciaData.ApplyUserPremissions Then
                GlobalCollectionSecurity = Fw.Data.GlobalData.CollectionSecurity.FixFilter
            Else
                GlobalCollectionSecurity = Fw.Data.GlobalData.CollectionSecurity.None
            End If
            GlobalFilterUcastniciUlohy = _nastavenia.Global.FixFilterUcastniciUlohy
            GlobalPravaOrganStrukt = _nastavenia.Global.PravaOrganStrukt
            GlobalPravaOrganStruktNadriad = _nastavenia.Global.PravaOrganStruktNadriad
            OkremIDNadriad = _nastavenia.Global.OkremIDNadriad
            OkremIDPodriad = _nastavenia.Global.OkremIDPodriad
            EcoSunGlobal.Licencia = _nastavenia.Global.Licencia
            ' A stored count of 0 is replaced by 1 and saved with SaveAndCommit, so applying
            ' settings can write data. For example, 0 becomes 1 and is persisted, while 5 is
            ' copied unchanged.
            If _nastavenia.Global.PocetUzivatelov = 0 Then
                _nastavenia.Global.PocetUzivatelov = 1
                _nastavenia.Global.SaveAndCommit()
            End If
            EcoSunGlobal.PocetUzivatelov = _nastavenia.Global.PocetUzivatelov
        End If

    End Sub

    ''' <summary>
    ''' Reports KonverzieEcosun as this variant's conversion type.
    ''' </summary>
    Public Overrides ReadOnly Property TypKonverzie As Type
        Get
            Return GetType(KonverzieEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Reports UnitOfWorkEcoSun as this variant's unit-of-work type.
    ''' </summary>
    Public Overrides ReadOnly Property TypUow As Type
        Get
            Return GetType(UnitOfWorkEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' When the uppercased, trimmed name is a key, the flag becomes True, or False if Vypni is set.
    ''' For example, "NoRoky.dat" is looked up as "NOROKY.DAT" and matches noroky.dat in any letter
    ''' case. A missing file leaves the flag's earlier value untouched. VB copies a property
    ''' argument back after a ByRef call, so passing properties here still updates them.
    ''' </summary>
    Private Sub NastavDat(ldictDatov As Dictionary(Of String, String), datsubor As String, ByRef DatProperty As Boolean, Optional Vypni As Boolean = False)
        If ldictDatov.ContainsKey(datsubor.ToUpper.Trim) Then
            If Not Vypni Then
                DatProperty = True
            Else
                DatProperty = False
            End If
        End If
    End Sub

    Public Overrides Sub NastavDaty()
        ' RokyDat starts True, and NoRoky.dat is the only marker passed with Vypni, which turns it
        ' off.
        RokyDat = True
        ' Only the top directory of CestaZdrojaDLL is scanned; .dat files in subfolders are
        ' ignored.
        Dim l_Datove_subory As String() = Fw.Base.FastDirectoryEnumerator.GetFilesArray(CestaZdrojaDLL, "*.dat", SearchOption.TopDirectoryOnly)
        Dim ldictDatov As New Dictionary(Of String, String)
        Dim ldatovySubor As String = String.Empty
        For Each iDatovySubor In l_Datove_subory
            ' Keys are uppercased and trimmed so that lookups ignore case. Names that differ only
            ' in case collapse to one key, and the dictionary is used only as a set of names, with
            ' empty values.
            ldatovySubor = Path.GetFileName(iDatovySubor).ToUpper.Trim
            If Not ldictDatov.ContainsKey(ldatovySubor) Then ldictDatov.Add(ldatovySubor, String.Empty)
        Next
        l_Datove_subory = Nothing
        ' With no .dat files, every flag keeps its earlier value except RokyDat, which was just
        ' set to True.
        If ldictDatov.Count > 0 Then
            ' Each call maps one file name to one flag, independently of the others. A new switch
            ' needs one more line here with its flag passed ByRef.
            NastavDat(ldictDatov, "melvavel.dat", Melvavel)
            NastavDat(ldictDatov, "ESW.dat", ESW)
            ' Unlike the other flags, this one belongs to Fw.Base.AplikaciaBase rather than to
            ' this instance.
            NastavDat(ldictDatov, "mac.dat", Fw.Base.AplikaciaBase.macintosh)
            NastavDat(ldictDatov, "obnedor.dat", ObneDorDat)
            NastavDat(ldictDatov, "notimers.dat", NoTimers)
            ' Vypni = True inverts this marker: the file's presence turns RokyDat off.
            NastavDat(ldictDatov, "NoRoky.dat", RokyDat, True)
            NastavDat(ldictDatov, "zapisdefault.dat", ZapisDefault)
            NastavDat(ldictDatov, "DEMOTEST.dat", DemoTest)
            NastavDat(ldictDatov, "welnedor.dat", Welnedor)
            NastavDat(ldictDatov, "cc.dat", CC)
            NastavDat(ldictDatov, "pelnerel.dat", Pelnerel)
            NastavDat(ldictDatov, "dpmk.dat", DPMK)
            NastavDat(ldictDatov, "zaldera.dat", Zaldera)
            NastavDat(ldictDatov, "es.dat", ES)
            NastavDat(ldictDatov, "zenrolia.dat", Zenrolia)
            NastavDat(ldictDatov, "dorlerix.dat", Dorlerix)
            NastavDat(ldictDatov, "fibra.dat", Fibra)
            NastavDat(ldictDatov, "nortevik.dat", Nortevik)
            NastavDat(ldictDatov, "kalibracia.dat", Kalibracia)
            NastavDat(ldictDatov, "kanal.dat", Kanal)
            NastavDat(ldictDatov, "rennolor.dat", Rennolor)
            NastavDat(ldictDatov, "dalveria.dat", Dalveria)
            NastavDat(ldictDatov, "nortaria.dat", Nortaria)
            NastavDat(ldictDatov, "brarotor.dat", Brarotor)
            NastavDat(ldictDatov, "garmedex.dat", Garmedex)
            NastavDat(ldictDatov, "pa.dat", PersonalnaAgentura)
            NastavDat(ldictDatov, "sydarix.dat", Sydarix)
            NastavDat(ldictDatov, "pravnik.dat", Pravnik)
            NastavDat(ldictDatov, "dalteren.dat", Dalteren)
            NastavDat(ldictDatov, "ElraRel.dat", ElraRel)
            NastavDat(ldictDatov, "sg.dat", SG)
            NastavDat(ldictDatov, "schvalovanie.dat", SchvalOptimidoc)
            NastavDat(ldictDatov, "Skus.dat", Skus)
            NastavDat(ldictDatov, "telvinor.dat", Telvinor)
            NastavDat(ldictDatov, "cyreza.dat", Cyreza)
            NastavDat(ldictDatov, "welbenex.dat", Welbenex)
            NastavDat(ldictDatov, "oil.dat", Oil)
            NastavDat(ldictDatov, "melrezo.dat", MelreZo)
            NastavDat(ldictDatov, "EvvevioSaldo.dat", EvvevioSaldo)
            NastavDat(ldictDatov, "norlazo.dat", Norlazo)
            NastavDat(ldictDatov, "terminal.dat", Terminal)
            NastavDat(ldictDatov, "ticket.dat", Ticket)
            NastavDat(ldictDatov, "talverix.dat", Talverix)
            NastavDat(ldictDatov, "vtz.dat", Vtz)
            NastavDat(ldictDatov, "atb.dat", Atb)
            NastavDat(ldictDatov, "zaldenia.dat", Zaldenia)
            NastavDat(ldictDatov, "ralrarex.dat", RALRAREX)
            NastavDat(ldictDatov, "velvovio.dat", Velvovio)
            NastavDat(ldictDatov, "basler.dat", Basler)
            NastavDat(ldictDatov, "belrelin.dat", Belrelin)

            NastavDat(ldictDatov, "obvofen.dat", Obvofen)
            NastavDat(ldictDatov, "elnenex.dat", ElneNex)
            NastavDat(ldictDatov, "valretor.dat", Valretor)
            NastavDat(ldictDatov, "wood.dat", Wood)
            NastavDat(ldictDatov, "NerobTryCatchPriImporte.dat", NerobTryCatchPriImporte)

            NastavDat(ldictDatov, "tormero.dat", Tormero)
            NastavDat(ldictDatov, "telnefen.dat", TelneFen)
            NastavDat(ldictDatov, "dalberel.dat", Dalberel)
            NastavDat(ldictDatov, "weltavia.dat", Weltavia)
            NastavDat(ldictDatov, "reex.dat", Reex)
            NastavDat(ldictDatov, "zalsania.dat", Zalsania)
            NastavDat(ldictDatov, "j&j.dat", MinoVio)
            NastavDat(ldictDatov, "fenvaria.dat", Fenvaria)
            NastavDat(ldictDatov, "dobrota.dat", Dobrota)

            NastavDat(ldictDatov, "obsalia.dat", Obsalia)
            NastavDat(ldictDatov, "tallatra.dat", Tallatra)
            NastavDat(ldictDatov, "sytemex.dat", Sytemex)
            NastavDat(ldictDatov, "alderio.dat", Alderio)
            NastavDat(ldictDatov, "jlr.dat", JLR)
            NastavDat(ldictDatov, "drarolin.dat", Drarolin)
            NastavDat(ldictDatov, "ts.dat", TS)
            NastavDat(ldictDatov, "torneria.dat", Torneria)
            NastavDat(ldictDatov, "benzol.dat", Benzol)
            NastavDat(ldictDatov, "kaktus.dat", Kaktus)
            NastavDat(ldictDatov, "selrinix.dat", SelriNix)
            NastavDat(ldictDatov, "seko.dat", Seko)
            NastavDat(ldictDatov, "cech.dat", Cech)
            NastavDat(ldictDatov, "obrirex.dat", Obrirex)
            NastavDat(ldictDatov, "pulz.dat", Pulz)
            NastavDat(ldictDatov, "ivim.dat", Ivim)
            NastavDat(ldictDatov, "sysaren.dat", Sysaren)
            NastavDat(ldictDatov, "agua.dat", Agua)
            NastavDat(ldictDatov, "krupa.dat", Krupa)
            NastavDat(ldictDatov, "feva.dat", Feva)
            NastavDat(ldictDatov, "ousa.dat", OUSA)
            NastavDat(ldictDatov, "melnebex.dat", Melnebex)
            NastavDat(ldictDatov, "alderix.dat", AldeRix)
            NastavDat(ldictDatov, "alderixoffline.dat", AldeRixOffline)
            NastavDat(ldictDatov, "lubica.dat", Lubica)
            NastavDat(ldictDatov, "drararo.dat", Drararo)
            NastavDat(ldictDatov, "elektrosystemy.dat", Elektrosystemy)
            NastavDat(ldictDatov, "elvetra.dat", Elvetra)
            NastavDat(ldictDatov, "galrafen.dat", Galrafen)
            NastavDat(ldictDatov, "dallevio.dat", Dallevio)
            NastavDat(ldictDatov, "cyralio.dat", Cyralio)

            NastavDat(ldictDatov, "alsario.dat", Alsario)
            NastavDat(ldictDatov, "welvator.dat", WelvaTor)
            NastavDat(ldictDatov, "tortatix.dat", Tortatix)

            NastavDat(ldictDatov, "veldetro.dat", VeldeTro)
            NastavDat(ldictDatov, "melronix.dat", MelroNix)
            NastavDat(ldictDatov, "mellafen.dat", Mellafen)
            NastavDat(ldictDatov, "welsalio.dat", Welsalio)

            NastavDat(ldictDatov, "bratetra.dat", Bratetra)
            NastavDat(ldictDatov, "toth.dat", Toth)

            NastavDat(ldictDatov, "obrarel.dat", Obrarel)
            NastavDat(ldictDatov, "hydros.dat", Hydros)
            NastavDat(ldictDatov, "vybavObjednavky.dat", DebugVybavObjednavky)
            NastavDat(ldictDatov, "pelvino.dat", Pelvino)
            NastavDat(ldictDatov, "rak.dat", Rak)
            NastavDat(ldictDatov, "valdemex.dat", Valdemex)
            NastavDat(ldictDatov, "melvoro.dat", MelvoRo)
            NastavDat(ldictDatov, "liberty.dat", Liberty)
            NastavDat(ldictDatov, "obrolia.dat", ObroLia)
            NastavDat(ldictDatov, "dali.dat", Dali)
            NastavDat(ldictDatov, "quavazo.dat", Quavazo)
            NastavDat(ldictDatov, "evraren.dat", Evraren)
            NastavDat(ldictDatov, "mac2.dat", Mac2)
            NastavDat(ldictDatov, "roofing.dat", Roofing)

            NastavDat(ldictDatov, "mnp.dat", MNP)
            NastavDat(ldictDatov, "access.dat", Access)

            NastavDat(ldictDatov, "dranoto.dat", Dranoto)
            NastavDat(ldictDatov, "elba.dat", Elba)
            NastavDat(ldictDatov, "galratro.dat", Galratro)
            NastavDat(ldictDatov, "rallevik.dat", Rallevik)

            NastavDat(ldictDatov, "evvevio.dat", Evvevio)
            NastavDat(ldictDatov, "obrefen.dat", Obrefen)
            NastavDat(ldictDatov, "abse.dat", Abse)
            NastavDat(ldictDatov, "dates.dat", Dates)
            NastavDat(ldictDatov, "galvovik.dat", Galvovik)
            NastavDat(ldictDatov, "renvinia.dat", Renvinia)
            NastavDat(ldictDatov, "baz.dat", Baz)
            NastavDat(ldictDatov, "memorylog.dat", MemoryLog)
            NastavDat(ldictDatov, "zenvolor.dat", ZenvoLor)
            NastavDat(ldictDatov, "solleren.dat", SOLLEREN)
            NastavDat(ldictDatov, "elvenix.dat", ElveNix)

            NastavDat(ldictDatov, "jaldebex.dat", Jaldebex)
            NastavDat(ldictDatov, "stepanow.dat", Stepanow)
            NastavDat(ldictDatov, "float.dat", Float)
            NastavDat(ldictDatov, "duty.dat", Duty)
            NastavDat(ldictDatov, "nts.dat", NoThreadSettings)
            NastavDat(ldictDatov, "obdario.dat", Obdario)
            NastavDat(ldictDatov, "brimedor.dat", Brimedor)
            NastavDat(ldictDatov, "callato.dat", Callato)
            NastavDat(ldictDatov, "test.dat", Test)
            NastavDat(ldictDatov, "zu.dat", ZU)
            NastavDat(ldictDatov, "syrevan.dat", Syrevan)
            NastavDat(ldictDatov, "ellarel.dat", Ellarel)
            NastavDat(ldictDatov, "lorlelor.dat", LorleLor)
            NastavDat(ldictDatov, "lba.dat", LBA)
            NastavDat(ldictDatov, "britetix.dat", Britetix)
            NastavDat(ldictDatov, "quatavia.dat", Quatavia)
            NastavDat(ldictDatov, "pelmevex.dat", Pelmevex)
            NastavDat(ldictDatov, "talbeto.dat", Talbeto)
            NastavDat(ldictDatov, "agrosklad.dat", AgroSklad)
            NastavDat(ldictDatov, "zenletix.dat", ZenleTix)
            NastavDat(ldictDatov, "evtevo.dat", Evtevo)
            NastavDat(ldictDatov, "fenix.dat", Fenix)
            NastavDat(ldictDatov, "calvoro.dat", Calvoro)
            NastavDat(ldictDatov, "garnelin.dat", GarneLin)
            NastavDat(ldictDatov, "dranetec.dat", DraneTec)
            NastavDat(ldictDatov, "taltario.dat", TaltaRio)
            NastavDat(ldictDatov, "jalmevia.dat", Jalmevia)
            NastavDat(ldictDatov, "velvorix.dat", Velvorix)
            NastavDat(ldictDatov, "gls.dat", GLS)
            NastavDat(ldictDatov, "alnovel.dat", Alnovel)
            NastavDat(ldictDatov, "zalletec.dat", Zalletec)
            NastavDat(ldictDatov, "selranor.dat", Selranor)
            NastavDat(ldictDatov, "marie.dat", Marie)
            NastavDat(ldictDatov, "pbs.dat", PBS)
            NastavDat(ldictDatov, "lanrebex.dat", Lanrebex)
            NastavDat(ldictDatov, "torrirel.dat", Torrirel)
            NastavDat(ldictDatov, "agria.dat", Agria)
            NastavDat(ldictDatov, "prineren.dat", Prineren)
            NastavDat(ldictDatov, "velvovik.dat", Velvovik)
            NastavDat(ldictDatov, "allero.dat", Allero)
            NastavDat(ldictDatov, "autovrakovisko.dat", Autovrakovisko)
            NastavDat(ldictDatov, "elvavio.dat", ElvaVio)
            NastavDat(ldictDatov, "qualatra.dat", Qualatra)
            NastavDat(ldictDatov, "selridex.dat", selridex)
            NastavDat(ldictDatov, "AZsklad.dat", AZ_prvotny_import_sklad)
            NastavDat(ldictDatov, "AZfakt.dat", AZ_prvotny_import_fakt)
            NastavDat(ldictDatov, "AZ.dat", AZ)

            NastavDat(ldictDatov, "Cora.dat", CoraJalnonix)
            NastavDat(ldictDatov, "asascentrala.dat", ObrarelCentrala)
            NastavDat(ldictDatov, "pelvira.dat", Pelvira)
            NastavDat(ldictDatov, "plastik.dat", Plastik)
            NastavDat(ldictDatov, "bugybugy.dat", DorronorDorronor)
            NastavDat(ldictDatov, "bugypz.dat", DorronorPZ)
            NastavDat(ldictDatov, "teammate.dat", Teammate)
            NastavDat(ldictDatov, "wellalor.dat", Wellalor)
            NastavDat(ldictDatov, "lanrevex.dat", Lanrevex)
            NastavDat(ldictDatov, "daldavan.dat", Daldavan)
            NastavDat(ldictDatov, "efn.dat", Efn)
            NastavDat(ldictDatov, "sler.dat", Sler)
            NastavDat(ldictDatov, "syreza.dat", Syreza)
            NastavDat(ldictDatov, "obbelix.dat", Obbelix)
            NastavDat(ldictDatov, "lorrerex.dat", LorreRex)
            NastavDat(ldictDatov, "sof.dat", SOF)
            NastavDat(ldictDatov, "avm.dat", AVM)
            NastavDat(ldictDatov, "garbetro.dat", Garbetro)
            NastavDat(ldictDatov, "sollabex.dat", Sollabex)
            NastavDat(ldictDatov, "povolshopqrkodplatby.dat", PovolShopQrKodPlatby)
            NastavDat(ldictDatov, "valbevik.dat", Valbevik)
            NastavDat(ldictDatov, "enko.dat", Enko)
            NastavDat(ldictDatov, "timber.dat", Timber)
            NastavDat(ldictDatov, "sezam.dat", Sezam)
            NastavDat(ldictDatov, "VypniKonverziePriStarte.dat", VypniKonverziePriStarte)
            NastavDat(ldictDatov, "eFakturaDemoRegistraciaBot.dat", eFakturaDemoRegistraciaBot)

            ldictDatov.Clear()

        End If
        ' MemoryLog is copied to Fw.Base.Systemove only when it is on, so a False here never
        ' switches logging off there.
        If MemoryLog Then Fw.Base.Systemove.MemoryLog = MemoryLog
        ' These copies run even when no .dat files were found, pushing the current flag values
        ' into Konstanty and AplikaciaData.
        Konstanty.WelnedorConst = Welnedor
        Konstanty.ZalderaConst = Zaldera
        Konstanty.TelvinorConst = Telvinor
        AplikaciaData.FloatMSSQL = Float

        ldictDatov = Nothing
        ' This value follows Konstanty.VyvojovaVerzia and does not depend on the marker files.
        JeVyvojovaVerzia = Konstanty.VyvojovaVerzia
    End Sub

    Public Overrides Function PreverCiJeRokPrvy() As Boolean
        ' Returns True only when exactly one main year is registered; zero or several years give
        ' False.
        If oAplikaciaData.ROTDict.HlavneRoky.Count = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    Public Overrides Function JeRocna(ci As DevExpress.Xpo.Metadata.XPClassInfo) As Boolean
        ' Nothing yields False. Because IsSubclassOf excludes the type itself, the result is True
        ' for classes derived from XpoEcoSunRocna but False for XpoEcoSunRocna.
        If ci Is Nothing Then Return False
        Return ci.ClassType.IsSubclassOf(GetType(XpoEcoSunRocna))
    End Function

    Public Overrides Sub DajPristupovePrava()
        'Práva používateľa získame iba ak globálne práva sú nastavené na true
        If oAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela IsNot Nothing Then oAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela.Dispose()
        ' The previous rights object is disposed first. A new one is built only when
        ' PravaOrganStrukt or UlohyLenPodriadenym is on; otherwise the slot is left as Nothing.
        ' Reading Nastavenia here may trigger the lazy load, which already applies the settings
        ' once.
        If Nastavenia.Global.PravaOrganStrukt = True Or Nastavenia.Global.UlohyLenPodriadenym = True Then
            oAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela = New PristupovePrava(oAplikaciaData)
        Else
            oAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela = Nothing
        End If

        ' Runs even if the settings were just loaded, so the globals reflect the current Global
        ' record after each rights refresh.
        NastavPodlaPrametrov()
    End Sub

    ''' <summary>
    ''' Loads all tUctovnyRok records sorted by Zaciatok ascending and merges them into
    ''' ROTDict.HlavneRoky keyed by Nazov. A new name adds an AppRok and an existing one is updated
    ''' in place, so entries for years no longer in the database stay in the dictionary.
    ''' </summary>
    Public Shared Sub NaplnZoznamRokov(ByVal uowtemp As UnitOfWorkSun, lAplikaciaData As AplikaciaData)
        Dim xpcolRoky As New XPCollectionSun(uowtemp, GetType(tUctovnyRok))
        Dim sortc As New SortingCollection
        sortc.Add(New SortProperty("Zaciatok", DevExpress.Xpo.DB.SortingDirection.Ascending))
        xpcolRoky.Sorting = sortc
        Dim lAppRok As AppRok
        ' With no year records the dictionary is left as it is.
        If xpcolRoky IsNot Nothing AndAlso xpcolRoky.Count > 0 Then
            lAppRok = Nothing
            For Each itm As tUctovnyRok In xpcolRoky
                If Not lAplikaciaData.ROTDict.HlavneRoky.ContainsKey(itm.Nazov) Then
                    lAppRok = New AppRok
                    lAplikaciaData.ROTDict.HlavneRoky.Add(itm.Nazov, lAppRok)
                Else
                    lAppRok = lAplikaciaData.ROTDict.HlavneRoky.Item(itm.Nazov)
                End If
                lAppRok.Rok = itm.Nazov
                lAppRok.PopisRoku = itm.Popis
                lAppRok.RokuZaciatok = itm.Zaciatok
                lAppRok.RokuKoniec = itm.Koniec
                lAppRok.VerziaDatRoku = itm.VerziaDat
                lAppRok.InicializaciaFENREVEL = itm.InicializaciaFENREVEL
                lAppRok.InicializaciaJU = itm.InicializaciaJU
                lAppRok.InicializaciaPU = itm.InicializaciaPU
                lAppRok.UzavretyFENREVEL = itm.UzavretyFENREVEL
                lAppRok.UzavretyPU = itm.UzavretyPU
                lAppRok.UzavretyJU = itm.UzavretyJU
                lAppRok.MesiaceFENREVEL = itm.MesiaceFENREVEL
                lAppRok.MesiacePU = itm.MesiacePU
                lAppRok.MesiaceJU = itm.MesiaceJU
                lAppRok.ResetFENREVEL = itm.ResetFENREVEL
                lAppRok.ResetPU = itm.ResetPU

                ' The year currently open in ROT.AppRok always gets False, whatever its stored
                ' flag says; every other year copies BolaZmenaUzivatelov from its record. For
                ' example, if year A is open, A gets False while year B takes B's stored value.
                If lAplikaciaData.ROT.AppRok.Rok = lAppRok.Rok Then
                    lAppRok.BolaZmenaUzivatelov = False
                Else
                    lAppRok.BolaZmenaUzivatelov = itm.BolaZmenaUzivatelov
                End If
            Next
        End If
    End Sub


    Protected Overrides Sub Dispose(disposing As Boolean)

        ' Stops the background loader and clears the field, so oNacitavanieKL then returns Nothing
        ' and a later NacitajKurzListokNaPozadi call would create a fresh loader.
        If _oNacitavanieKL IsNot Nothing Then
            _oNacitavanieKL.StopniNacitajKurzListok()
            _oNacitavanieKL = Nothing
        End If

    End Sub

End Class
