' Seeds and updates the payroll lookup and settings data for the application year. VytvorData is
' the entry point: it opens the shared unit of work in uow, then runs each seeding step in a fixed
' order and disposes the unit of work at the end. Global payroll parameters are read from an XML
' file into one tNastaveniaPamGlobal record per month, and numeric values are only ever raised.
' Branch records are added only when their code is missing, and one tcisDruhRLFO code is corrected
' in place. Each step commits its own changes, so a rerun leaves existing rows in place and fills
' in what is missing.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class InicializaciaPam

#Region "Declarations"
    Private dc_DefiniciaMzdovaPolozka As XPQuery(Of tDefiniciaMzdovaPolozka) = Nothing

    ''' <summary>
    ''' Shared unit of work for every step below. It is created in VytvorData and disposed at its
    ''' end, so the private helpers work only while VytvorData is running.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private zoznamDMP As XPCollectionSun(Of tDefiniciaMzdovaPolozka)
#End Region 'Declarations


#Region "Subs and functions"

    ''' <summary>
    ''' Runs the whole seeding sequence against one unit of work. The
    ''' eRocneKonverzie.UplneZmazanieDat mode returns before anything is touched. Otherwise global
    ''' logging is switched off for the run and switched back on after the last step. Permissions
    ''' come first, then the parameter tables, the statistics import, holidays, lookup tables, wage
    ''' item definitions, settings updates, text fixes and the branch list.
    ''' </summary>
    Friend Sub VytvorData(ByVal lAplikaciaData As AplikaciaData, ByVal lkonverzie As Konverzie, ByVal lenRocne As eRocneKonverzie)
        If lenRocne = eRocneKonverzie.UplneZmazanieDat Then Return
        GlobalData.WriteLogGlobal = False

        ' Vytvorenie OPRAVNENI ak nie su ulozene v DB
        PamOpravnenia.VytvorCiselnikOpravneni(lAplikaciaData)

        Dim xmlPoistovnePopisy As New Xml.XmlDocument

        ' The field must be assigned before the parameter methods below run, because they read and
        ' commit through uow rather than taking it as an argument.
        Uow = New UnitOfWorkEcoSun(lAplikaciaData)

        ' The helper is built on the same unit of work, so its import sees the parameter rows
        ' written just above. It is disposed right after its single call.
        Dim dfPam = New DatoveFunkciePAM(uow)

        ' GlobalneParametrePam nemazem pri roc konverziach, lebo ak zaciname rok, treba aj minuly rok, lebo nie vsetko je pocas roka v minulom roku
        GlobalneParametrePam(lAplikaciaData)
        ' These three calls and GlobalneParametrePam all take only the application data. Their
        ' order is the order in which the per-period parameter tables are filled.
        PamKmenParametreMesiacRok(lAplikaciaData)
        KmenParametreMesiacRok(lAplikaciaData)
        PamPracovnyPomerParametreMesiacRok(lAplikaciaData)

        ' The lkonverzie argument reaches only this import. The conversion mode itself is checked
        ' only once, at the top of the method.
        dfPam.ImportCiselnikovStatistikaPam(lAplikaciaData, lkonverzie)
        dfPam.Dispose()

        ' Doplnenie zakladnych nizektorych Pam ciselnikov a vsetkych Ecosun ciselnikov a importy
        DatoveFunkcieEcosun.DoplnSviatky(CInt(lAplikaciaData.ROT.AppRok.Rok), lAplikaciaData)

        NaplnenieCiselnikovPAM(lAplikaciaData)
        If Not Systemove.IsDesignMode Then
        End If
        DefiniciaMzdovychPoloziek(lAplikaciaData)

        AktualizaciaNastaveniCiselnikovPAM(lAplikaciaData)

        ZmenyTextovVCiselnikoch(lAplikaciaData)
        PobockyVsZP(lAplikaciaData)


        ' Disposing here ends the shared unit of work. Any step that needs uow has to be placed
        ' above this line.
        Uow.Dispose()
        GlobalData.WriteLogGlobal = True
        Return
    End Sub

    ''' <summary>
    ''' Adds one tPobockaVszp record when no record has the given PobockaKod. The lookup uses a
    ''' parameterized criterion on that property name. An existing record is left untouched even if
    ''' its PobockaNazov differs from in_Nazov. The commit goes through the uow field, which is the
    ''' same unit of work PobockyVsZP passes in, so each new branch is saved on its own.
    ''' </summary>
    Private Sub SkontrolujPobocku(ByRef in_uow As UnitOfWorkEcoSun, ByVal in_Kod As String, ByVal in_Nazov As String)
        Dim x = in_uow.FindObject(Of tPobockaVszp)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPobockaVszp.PobockaKod)), In_Kod))

        If x Is Nothing Then
            x = New tPobockaVszp(in_uow) With {.PobockaKod = In_Kod, .PobockaNazov = In_Nazov}
            Uow.CommitChanges()
        End If

    End Sub

    ''' <summary>
    ''' Ensures a fixed list of 39 branch code and name pairs exists. The codes are not contiguous:
    ''' 01 to 11, 21 to 34, 41 to 43, 45 to 53, 61 and 62. Because SkontrolujPobocku only inserts
    ''' missing codes, running this again adds nothing.
    ''' </summary>
    Private Sub PobockyVsZP(ByVal lAplikaciaData As AplikaciaData)
        Dim pobockakod As String = "01"
        Dim pobockanazov As String = "Bratislava - vidiek"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "02"
        pobockanazov = "Dunajská Streda"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "03"
        pobockanazov = "Galanta"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "04"
        pobockanazov = "Komárno"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "05"
        pobockanazov = "Levice"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "06"
        pobockanazov = "Nitra"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "07"
        pobockanazov = "Nové Zámky"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "08"
        pobockanazov = "Senica"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "09"
        pobockanazov = "Topoľčany"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "10"
        pobockanazov = "Trenčín"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "11"
        pobockanazov = "Trnava"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "21"
        pobockanazov = "Banská Bystrica"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "22"
        pobockanazov = "Čadca"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "23"
        pobockanazov = "Dolný Kubín"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "24"
        pobockanazov = "Liptovský Mikuláš"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "25"
        pobockanazov = "Lučenec"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "26"
        pobockanazov = "Martin"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "27"
        pobockanazov = "Považská Bystrica"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "28"
        pobockanazov = "Prievidza"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "29"
        pobockanazov = "Rimavská Sobota"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "30"
        pobockanazov = "Veľký Krtíš"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "31"
        pobockanazov = "Zvolen"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "32"
        pobockanazov = "Žiar nad Hronom"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "33"
        pobockanazov = "Žilina"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "34"
        pobockanazov = "Ružomberok"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "41"
        pobockanazov = "Bardejov"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "42"
        pobockanazov = "Humenné"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "43"
        pobockanazov = "Košice"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "45"
        pobockanazov = "Michalovce"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "46"
        pobockanazov = "Poprad"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "47"
        pobockanazov = "Prešov"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "48"
        pobockanazov = "Rožňava"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "49"
        pobockanazov = "Spišská Nová Ves"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "50"
        pobockanazov = "Stará Ľubovňa"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "51"
        pobockanazov = "Svidník"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "52"
        pobockanazov = "Trebišov"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "53"
        pobockanazov = "Vranov nad Topľou"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "61"
        pobockanazov = "Bratislava"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)
        pobockakod = "62"
        pobockanazov = "Riaditeľstvo VšZP"
        SkontrolujPobocku(uow, pobockakod, pobockanazov)


    End Sub

    ''' <summary>
    ''' Groups the in-place text corrections of lookup tables. At present it holds only the
    ''' tcisDruhRLFO code fix.
    ''' </summary>
    Private Sub ZmenyTextovVCiselnikoch(ByVal lAplikaciaData As AplikaciaData)
        UpravaKoduDruhRLFO(lAplikaciaData)

    End Sub

    Private Sub UpravaKoduDruhRLFO(ByVal lAplikaciaData As AplikaciaData)
        ' Takes the first tcisDruhRLFO whose TypZamestnancaSPcislo is 99. If the table has no such
        ' row there is nothing to correct.
        Dim zam = CType(uow.FindObject(GetType(tcisDruhRLFO), CriteriaOperator.Parse("TypZamestnancaSPcislo=?", 99)), tcisDruhRLFO)
        If zam Is Nothing Then Return
        ' The record is saved only when the text actually differs. A second run with "ZECODV"
        ' already stored does no write.
        If zam.TypZamestnancaSP <> "ZECODV" Then
            zam.TypZamestnancaSP = "ZECODV"
            zam.SaveAndCommit()
        End If

    End Sub

    ''' <summary>
    ''' Public entry for updating lookup settings. VytvorData calls it after the wage item
    ''' definitions are created.
    ''' </summary>
    Public Sub AktualizaciaNastaveniCiselnikovPAM(ByVal lAplikaciaData As AplikaciaData)
        ' Update 
        AktualizujOdvodySocPoistovna(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Builds monthly tNastaveniaPamGlobal records from the GlobalParamPam XML. It first removes
    ''' duplicate January and February rows of the application year. Then every XML entry is
    ''' expanded into the months from its own start month up to an end month, and each month is
    ''' saved separately. Most numeric fields only grow: a stored value is replaced only when the
    ''' XML value is larger.
    ''' </summary>
    Private Sub GlobalneParametrePam(lAplikaciaData As AplikaciaData)
        Dim l_Nastavenia As tNastaveniaPamGlobal
        ' The file location comes from the application's default-data directory. XmlDocument.Load
        ' throws if the file cannot be read, and then no settings are written.
        Dim GlobalParamPamXmlLokacia As String = lAplikaciaData.DajDefDataXml("GlobalParamPam", EnumDefDir.DefData)
        Dim zoznam As New System.Xml.XmlDocument

        zoznam.Load(GlobalParamPamXmlLokacia)
        Dim l_mesiac As Integer = 0 ' aby mi aj prvy prabehol
        Dim l_mesiac_do As Integer = 0
        Dim l_rok As Integer = 0
        ' End month for entries of earlier years. For example, an entry with rok one year below
        ' the application year and mesiac 7 covers months 7 through 12.
        Dim l_mesicDo As Integer = 12

        ' If several rows exist for January of the application year, every row after index 0 is
        ' tagged with Rok 99. For example, with 3 rows, indexes 1 and 2 are tagged and the first
        ' row survives. February is handled the same way just below.
        Dim navzcodbavoz As XPCollectionSun(Of tNastaveniaPamGlobal) = New XPCollectionSun(Of tNastaveniaPamGlobal)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", ExtensionsString.ToInteger(uow.AplikaciaData.ROT.AppRok.Rok), 1))
        If navzcodbavoz.Count > 1 Then
            For a = 1 To navzcodbavoz.Count - 1
                navzcodbavoz(a).Rok = 99
            Next
        End If
        Dim vymMud As XPCollectionSun(Of tNastaveniaPamGlobal) = New XPCollectionSun(Of tNastaveniaPamGlobal)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", ExtensionsString.ToInteger(uow.AplikaciaData.ROT.AppRok.Rok), 2))
        If vymMud.Count > 1 Then
            For a = 1 To vymMud.Count - 1
                vymMud(a).Rok = 99
            Next
        End If
        ' The tags must be committed before the query on Rok 99 below, which loads the rows marked
        ' for removal.
        uow.CommitChanges()


        ' Deletes every row with Rok 99. This includes the duplicates tagged above and any row
        ' that already held that year value.
        Dim l_tNa_DEL As New XPCollectionSun(Of tNastaveniaPamGlobal)(uow, CriteriaOperator.Parse("Rok=?", 99))
        If l_tNa_DEL.Count > 0 Then
            uow.Delete(l_tNa_DEL)
            uow.CommitChanges()
        End If
        ' Each child element is one settings entry. It must contain every element read below,
        ' because Item returns Nothing for a missing name and reading InnerXml on it throws.
        For Each l_nastavZoznam As Xml.XmlNode In zoznam.DocumentElement.ChildNodes
            l_mesiac = CInt(l_nastavZoznam.Item("mesiac").InnerXml.ToString)
            l_rok = CInt(l_nastavZoznam.Item("rok").InnerXml.ToString)
            ' Entries for a year after the application year are ignored entirely.
            If l_rok > CInt(uow.AplikaciaData.ROT.AppRok.Rok) Then Continue For ' nechcem dalsi rok
            ' For the application year the months stop at the current period. For example, mesiac
            ' 3 with ROT.Obdobie 5 processes months 3, 4 and 5.
            If l_rok = CInt(uow.AplikaciaData.ROT.AppRok.Rok) Then l_mesicDo = uow.AplikaciaData.ROT.Obdobie
            For i = l_mesiac To l_mesicDo
                l_mesiac_do = i
                ' Looks up the stored record for that month and year. If there is none, the global
                ' settings held in the application data are used and updated instead.
                l_Nastavenia = DajGlobalPamNastavenia(l_mesiac_do, l_rok)
                If l_Nastavenia Is Nothing Then l_Nastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).NastaveniaPam.GlobalPam ' od posledneho nastavenia
                ' A new record is created only when both the month lookup and the application's
                ' global settings return nothing. The flag fields filled in this block are
                ' therefore set only on newly created records.
                If l_Nastavenia Is Nothing Then
                    ' Ak uz je nastaveny nejaky mesiac tohto roku, a je to rok 2017, tak sa budu do neho mesiacnymi nastaveniami (nie su ziadne) preplacovat data z uz zadaneho mesiaca
                    If Not l_mesiac_do = 1 AndAlso l_rok >= 2017 Then
                        ' For example, for month 4 of year 2018 with a January 2018 record already
                        ' present, no record is created for April and the loop moves to month 5.
                        Dim test As tNastaveniaPamGlobal = DajGlobalPamNastavenia(1, l_rok)
                        If test IsNot Nothing Then Continue For
                    End If

                    ' The record is constructed through Activator with the unit of work as its
                    ' constructor argument, so it belongs to uow and is saved by SaveAndCommit
                    ' below.
                    l_Nastavenia = CType(Activator.CreateInstance(GetType(tNastaveniaPamGlobal), uow), tNastaveniaPamGlobal)
                    l_Nastavenia.Mesiac = l_mesiac_do
                    l_Nastavenia.Rok = l_rok

                    l_Nastavenia.NariadeneVolno = CDec(l_nastavZoznam.Item("nariadenevolno").InnerXml)
                    ' Each flag element is treated as true only when its text is exactly "1". Any
                    ' other text, including "0" or an empty element, sets False.
                    If l_nastavZoznam.Item("tlacoppotvrdenie").InnerXml.ToString = "1" Then l_Nastavenia.TlacCislaOP = True Else l_Nastavenia.TlacCislaOP = False
                    If l_nastavZoznam.Item("krateniemaxdni").InnerXml.ToString = "1" Then l_Nastavenia.KratenieNarokuVolna = True Else l_Nastavenia.KratenieNarokuVolna = False
                    If l_nastavZoznam.Item("priplatokm808").InnerXml.ToString = "1" Then l_Nastavenia.PriplatokZaVedenie = True Else l_Nastavenia.PriplatokZaVedenie = False
                    If l_nastavZoznam.Item("priplatokm809").InnerXml.ToString = "1" Then l_Nastavenia.PriplatokZaNepodnikanie = True Else l_Nastavenia.PriplatokZaNepodnikanie = False
                    If l_nastavZoznam.Item("priplatokm810").InnerXml.ToString = "1" Then l_Nastavenia.OsobitnyPriplatok = True Else l_Nastavenia.OsobitnyPriplatok = False
                    If l_nastavZoznam.Item("priplatokm1_009").InnerXml.ToString = "1" Then l_Nastavenia.PriplatokTriednehoUcitela = True Else l_Nastavenia.PriplatokTriednehoUcitela = False
                    If l_nastavZoznam.Item("priplatokm1_012").InnerXml.ToString = "1" Then l_Nastavenia.PriplatokKreditovy = True Else l_Nastavenia.PriplatokKreditovy = False
                    If l_nastavZoznam.Item("priplatokm802").InnerXml.ToString = "1" Then l_Nastavenia.InePriplatky = True Else l_Nastavenia.InePriplatky = False
                    If l_nastavZoznam.Item("premiem803").InnerXml.ToString = "1" Then l_Nastavenia.Premie = True Else l_Nastavenia.Premie = False
                    If l_nastavZoznam.Item("osobohodnoteniem801").InnerXml.ToString = "1" Then l_Nastavenia.OsobneOhodnotenie = True Else l_Nastavenia.OsobneOhodnotenie = False
                    If l_nastavZoznam.Item("priplatokm1_011").InnerXml.ToString = "1" Then l_Nastavenia.PriplatokPZaOZ = True Else l_Nastavenia.PriplatokPZaOZ = False

                    ' The weekly working-time value is taken from the XML only for records not yet
                    ' in the database. A stored value is never overwritten by a later run.
                    If l_Nastavenia.NovyZaznam Then l_Nastavenia.TyzdenPracUvazok = CDec(l_nastavZoznam.Item("tyzdennyuvazok").InnerXml)

                    If l_nastavZoznam.Item("tlacrcpaska").InnerXml.ToString = "1" Then l_Nastavenia.TlacRodnehoCisla = True Else l_Nastavenia.TlacRodnehoCisla = False
                    If l_nastavZoznam.Item("pohotsluzbaoz").InnerXml.ToString = "1" Then l_Nastavenia.ZapocPohotSluz = True Else l_Nastavenia.ZapocPohotSluz = False
                    If l_nastavZoznam.Item("neplatigarancnepoistenie").InnerXml.ToString = "1" Then l_Nastavenia.NeplatiGarancnyFond = True Else l_Nastavenia.NeplatiGarancnyFond = False
                    If l_nastavZoznam.Item("mesacnypreplatitsviatok").InnerXml.ToString = "1" Then l_Nastavenia.PreplacatSviatMesMzd = True Else l_Nastavenia.PreplacatSviatMesMzd = False
                    ' The social fund method is copied as an integer. CInt throws if the element
                    ' text is not numeric.
                    l_Nastavenia.SposobTvorbySocFondu = CInt(l_nastavZoznam.Item("sposobSF").InnerXml)
                    If l_nastavZoznam.Item("nesledovatmaxvznp").InnerXml.ToString = "1" Then l_Nastavenia.NahradaPrijmuNeslMaxVZ = True Else l_Nastavenia.NahradaPrijmuNeslMaxVZ = False
                End If

                'LEN PRIDAVAM Hodnoty musia byt rovnake vo vsetkych pripadoch
                If l_Nastavenia.NovyZaznam Then
                    ' Second-shift pay is also written only for new records, and only when the XML
                    ' value is higher than the default already in the record.
                    If l_Nastavenia.PriplatokDruhaSmena < CDec(l_nastavZoznam.Item("priplatok2smena").InnerXml) Then l_Nastavenia.PriplatokDruhaSmena = CDec(l_nastavZoznam.Item("priplatok2smena").InnerXml)
                End If
                ' Raise-only rule: for example, a stored MinimalnaMzda of 700 with 650 in the XML
                ' stays 700, while 750 in the XML replaces it. Values cannot be lowered through
                ' the file. CDec parses with the current culture, so the decimal separator in the
                ' XML must match it.
                If l_Nastavenia.MinimalnaMzda < CDec(l_nastavZoznam.Item("minimalnamzda").InnerXml) Then l_Nastavenia.MinimalnaMzda = CDec(l_nastavZoznam.Item("minimalnamzda").InnerXml)

                If l_Nastavenia.MinHodinovaTarifa < CDec(l_nastavZoznam.Item("hodinovasadzba").InnerXml) Then l_Nastavenia.MinHodinovaTarifa = CDec(l_nastavZoznam.Item("hodinovasadzba").InnerXml)
                If l_Nastavenia.Rezim1Hod < CDec(l_nastavZoznam.Item("rezim1").InnerXml) Then l_Nastavenia.Rezim1Hod = CDec(l_nastavZoznam.Item("rezim1").InnerXml)
                If l_Nastavenia.Rezim2Hod < CDec(l_nastavZoznam.Item("rezim2").InnerXml) Then l_Nastavenia.Rezim2Hod = CDec(l_nastavZoznam.Item("rezim2").InnerXml)
                If l_Nastavenia.Rezim3Hod < CDec(l_nastavZoznam.Item("rezim3").InnerXml) Then l_Nastavenia.Rezim3Hod = CDec(l_nastavZoznam.Item("rezim3").InnerXml)

                ' Unlike the amounts around it, this flag is set on every processed month, for
                ' stored and new records alike.
                If l_nastavZoznam.Item("dopldominmzdy").InnerXml.ToString = "1" Then l_Nastavenia.ZvysitPriemZarobok = True Else l_Nastavenia.ZvysitPriemZarobok = False

                If l_Nastavenia.StupNarocKoef1 < CDec(l_nastavZoznam.Item("stupenkoef1").InnerXml) Then l_Nastavenia.StupNarocKoef1 = CDec(l_nastavZoznam.Item("stupenkoef1").InnerXml)
                If l_Nastavenia.StupNarocKoef2 < CDec(l_nastavZoznam.Item("stupenkoef2").InnerXml) Then l_Nastavenia.StupNarocKoef2 = CDec(l_nastavZoznam.Item("stupenkoef2").InnerXml)
                If l_Nastavenia.StupNarocKoef3 < CDec(l_nastavZoznam.Item("stupenkoef3").InnerXml) Then l_Nastavenia.StupNarocKoef3 = CDec(l_nastavZoznam.Item("stupenkoef3").InnerXml)
                If l_Nastavenia.StupNarocKoef4 < CDec(l_nastavZoznam.Item("stupenkoef4").InnerXml) Then l_Nastavenia.StupNarocKoef4 = CDec(l_nastavZoznam.Item("stupenkoef4").InnerXml)
                If l_Nastavenia.StupNarocKoef5 < CDec(l_nastavZoznam.Item("stupenkoef5").InnerXml) Then l_Nastavenia.StupNarocKoef5 = CDec(l_nastavZoznam.Item("stupenkoef5").InnerXml)
                If l_Nastavenia.StupNarocKoef6 < CDec(l_nastavZoznam.Item("stupenkoef6").InnerXml) Then l_Nastavenia.StupNarocKoef6 = CDec(l_nastavZoznam.Item("stupenkoef6").InnerXml)
                If l_Nastavenia.MaxPocDniPlateneVolno < CDec(l_nastavZoznam.Item("maxdniparagraf").InnerXml) Then l_Nastavenia.MaxPocDniPlateneVolno = CDec(l_nastavZoznam.Item("maxdniparagraf").InnerXml)
                If l_Nastavenia.MaxPocDniSCR < CDec(l_nastavZoznam.Item("maxdnispevadzanie").InnerXml) Then l_Nastavenia.MaxPocDniSCR = CDec(l_nastavZoznam.Item("maxdnispevadzanie").InnerXml)

                ' This amount is overwritten unconditionally, so here the XML value wins even when
                ' it is lower than the stored one.
                l_Nastavenia.OdpocitatelneMinimum = CDec(l_nastavZoznam.Item("odpocitatelneminimum").InnerXml)
                If l_Nastavenia.OdpocetNaDieta < CDec(l_nastavZoznam.Item("odpocetnadieta").InnerXml) Then l_Nastavenia.OdpocetNaDieta = CDec(l_nastavZoznam.Item("odpocetnadieta").InnerXml)

                If l_Nastavenia.MinimalnyDVZ < CDec(l_nastavZoznam.Item("minimalnydvz").InnerXml) Then l_Nastavenia.MinimalnyDVZ = CDec(l_nastavZoznam.Item("minimalnydvz").InnerXml)
                If l_Nastavenia.MaximalnyDVZ < CDec(l_nastavZoznam.Item("maximalnydvz").InnerXml) Then l_Nastavenia.MaximalnyDVZ = CDec(l_nastavZoznam.Item("maximalnydvz").InnerXml)
                If l_Nastavenia.NahradaPrijmuPrve3Dni < CDec(l_nastavZoznam.Item("nahradaprijmu3dni").InnerXml) Then l_Nastavenia.NahradaPrijmuPrve3Dni = CDec(l_nastavZoznam.Item("nahradaprijmu3dni").InnerXml)
                If l_Nastavenia.NahradaPrijmuDalsieDni < CDec(l_nastavZoznam.Item("nahradaprijmudalsiedni").InnerXml) Then l_Nastavenia.NahradaPrijmuDalsieDni = CDec(l_nastavZoznam.Item("nahradaprijmudalsiedni").InnerXml)
                If l_Nastavenia.NahradaPrijmuPocDniZam < CDec(l_nastavZoznam.Item("dninahradyprijmumax").InnerXml) Then l_Nastavenia.NahradaPrijmuPocDniZam = CDec(l_nastavZoznam.Item("dninahradyprijmumax").InnerXml)
                If l_Nastavenia.NemocDavkaPrve3Dni < CDec(l_nastavZoznam.Item("nemocenskedavky3dni").InnerXml) Then l_Nastavenia.NemocDavkaPrve3Dni = CDec(l_nastavZoznam.Item("nemocenskedavky3dni").InnerXml)
                If l_Nastavenia.NemocDavkaDalsieDni < CDec(l_nastavZoznam.Item("nemocenskedalsiedni").InnerXml) Then l_Nastavenia.NemocDavkaDalsieDni = CDec(l_nastavZoznam.Item("nemocenskedalsiedni").InnerXml)
                If l_Nastavenia.DanovyBonus < CDec(l_nastavZoznam.Item("danovybonus").InnerXml) Then l_Nastavenia.DanovyBonus = CDec(l_nastavZoznam.Item("danovybonus").InnerXml)
                If l_Nastavenia.DanovyBonusMinDanZakl < CDec(l_nastavZoznam.Item("danovybonusminzaklad").InnerXml) Then l_Nastavenia.DanovyBonusMinDanZakl = CDec(l_nastavZoznam.Item("danovybonusminzaklad").InnerXml)


                ' ObdobieRokMesiac is compared as a yyyymm number. For example, 202305 takes this
                ' branch and 202212 does not. The application period is used here, not the month
                ' being processed, so every month in the loop gets the same value.
                If uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202301 Then  ' rok 2023
                    ' Both student exemption amounts receive the same value from
                    ' DajOOPpreSocialnuPoistovnu for the application period, replacing whatever
                    ' was stored. The XML elements studentdo18 and studentdo26 are not read in
                    ' this branch.
                    l_Nastavenia.OslobPoistDo18Rok = DatoveFunkciePAM.DajOOPpreSocialnuPoistovnu(uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac)
                    l_Nastavenia.OslobPoistDo26Rok = DatoveFunkciePAM.DajOOPpreSocialnuPoistovnu(uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac)
                Else
                    ' Before that period the exemption amounts follow the raise-only rule from the
                    ' XML entry.
                    If l_Nastavenia.OslobPoistDo18Rok < CDec(l_nastavZoznam.Item("studentdo18").InnerXml) Then l_Nastavenia.OslobPoistDo18Rok = CDec(l_nastavZoznam.Item("studentdo18").InnerXml)
                    If l_Nastavenia.OslobPoistDo26Rok < CDec(l_nastavZoznam.Item("studentdo26").InnerXml) Then l_Nastavenia.OslobPoistDo26Rok = CDec(l_nastavZoznam.Item("studentdo26").InnerXml)

                End If

                If l_Nastavenia.MaxVyskaOPpreZP < CDec(l_nastavZoznam.Item("maxopprezp").InnerXml) Then l_Nastavenia.MaxVyskaOPpreZP = CDec(l_nastavZoznam.Item("maxopprezp").InnerXml)
                If l_Nastavenia.MaxVyskaPreDNO < CDec(l_nastavZoznam.Item("maxvyskaDNO").InnerXml) Then l_Nastavenia.MaxVyskaPreDNO = CDec(l_nastavZoznam.Item("maxvyskaDNO").InnerXml)

                ' Each month's record is saved and committed on its own. An error in a later month
                ' or entry leaves the earlier months already stored.
                l_Nastavenia.SaveAndCommit()
            Next i
        Next l_nastavZoznam
    End Sub

#End Region 'Subs and functions


#Region "Properties"

#End Region 'Properties

End Class
