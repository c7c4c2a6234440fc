' Copies payroll data from a WinPAM data folder into the EcoSun business objects. Visual FoxPro
' tables are read through the VFPOLEDB provider, and XPO units of work write the results. Every
' public import entry point turns global logging off and calls PripravImport first. PripravImport
' checks the export files and the organization's IČO, optionally checks the accounting period, and
' only then sets SpustiImport. Each import routine follows the same pattern: it fills a DataSet
' from a DBF table, walks the rows, and finds or creates the matching persistent objects. Progress
' and errors go out through the Informuj event.
Imports System.Data.OleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
    Partial Public Class ImportMzdovychUdajov
        Implements IDisposable
        Public neimportovatZrazky As Boolean = False
        Dim impVFP As ImportMzdovychUdajov
        ''' <summary>
        ''' Each import routine refills this DataSet from its source table and disposes it when
        ''' done, so its contents are valid only inside one routine.
        ''' </summary>
        Dim ObneDorDSKmen As DataSet
        Dim ObneDorDSKmenVyp As DataSet
        Dim ObneDorDSKmen1 As DataSet
        Dim ObneDorDSKmen1vyp As DataSet
        Dim ObneDorDSKmvyp2 As DataSet
        Dim ObneDorDSp As DataSet
        Dim ObneDorDSKmenPolozky As DataSet
        Dim ObneDorZrazky As DataSet
        ''' <summary>
        ''' Routines overwrite the shared adapter (and importUzivatelaZoSP the shared connection) on
        ''' every call, so these fields hold only the most recent query.
        ''' </summary>
        Dim adapter As OleDbDataAdapter
        Dim connection As OleDbConnection
        Dim EcoSunDataCesta As String
        Dim ObneDorDat As Boolean
        Dim LastImportDate As DateTime
        ''' <summary>
        ''' Only PripravImport sets this flag, after all of its checks pass; VykonajImport and
        ''' importPriemerovNaNahradu do nothing when it is False.
        ''' </summary>
        Dim SpustiImport As Boolean = False
        ''' <summary>
        ''' Lower bound of five full years back. For an application year Y it returns January 1 of
        ''' year Y-5, built from AplikaciaData.ROT.AppRok.Rok.
        ''' </summary>
        Public ReadOnly Property ImpDatumMin As DateTime
            Get
                Return New Date(CInt(AplikaciaData.ROT.AppRok.Rok), 1, 1).AddYears(-5)
            End Get
        End Property
        ''' <summary>
        ''' Receives three text lines and two integers. In this class the integers are a code (-1
        ''' with the row count before a loop, -3 with the running count, -2 at the end, -4 with an
        ''' error message) and a number.
        ''' </summary>
        Public Event Informuj As InformujEventHandler

        ''' <summary>
        ''' Set once by the constructor and used for the current year and period, for the
        ''' organization settings, and as the context for every UnitOfWorkEcoSun created here.
        ''' </summary>
        Dim AplikaciaData As AplikaciaData
        Private disposedValue As Boolean

        Public Sub New(ByVal lAplikaciadata As AplikaciaData)
            AplikaciaData = lAplikaciadata
        End Sub

        ''' <summary>
        ''' Imports deviations for the given month. PripravImport runs without the period check
        ''' (False), so the WinPAM period may differ from the EcoSun period.
        ''' </summary>
        Public Sub import(ByVal lAdresaWinPAM As String, ByVal lMesiac As Integer, ByVal lAktualneObdobie As Boolean)
            ' Global logging stays off for the whole import and is switched back on only after the
            ' import call returns normally.
            GlobalData.WriteLogGlobal = False
            PripravImport(lAdresaWinPAM, False)
            importOdchylokVFP(lAdresaWinPAM, lMesiac, lAktualneObdobie)
            GlobalData.WriteLogGlobal = True
        End Sub
        ''' <summary>
        ''' Imports averages for wage compensation. When lIbaQodmeny is True, only the Q-bonus part
        ''' runs, and both parts are skipped if PripravImport failed.
        ''' </summary>
        Public Sub importPriemerovNaNahradu(ByVal lAdresaWinPAM As String, Optional lIbaQodmeny As Boolean = False)
            GlobalData.WriteLogGlobal = False
            PripravImport(lAdresaWinPAM, False)
            If SpustiImport Then
                If Not lIbaQodmeny Then
                    importPriemerovPrePPU(lAdresaWinPAM)
                End If
                importQOdmienPrePriemerPPU(lAdresaWinPAM)
            End If
            GlobalData.WriteLogGlobal = True
        End Sub
        ''' <summary>
        ''' Full import. Unlike the overloads above, it requires that the EcoSun period matches the
        ''' period written in NetObdobie.xml.
        ''' </summary>
        Public Sub import(ByVal lAdresaWinPAM As String)
            GlobalData.WriteLogGlobal = False
            PripravImport(lAdresaWinPAM, True)
            VykonajImport(lAdresaWinPAM)
            GlobalData.WriteLogGlobal = True
        End Sub
        ''' <summary>
        ''' Imports one named part. Any lCastCiselnikov other than the three literal names matches
        ''' no case, so only the preparation step runs.
        ''' </summary>
        Public Sub import(ByVal lAdresaWinPAM As String, ByVal lCastCiselnikov As String)
            GlobalData.WriteLogGlobal = False
            PripravImport(lAdresaWinPAM, True)
            Select Case lCastCiselnikov
                Case "UCTDAVKA"
                    VykonajImportUctDavky(lAdresaWinPAM)
                Case "EvidencneListy"
                    importEvidencnychListov(lAdresaWinPAM)
                Case "Statistika"
                    importStatistiky(lAdresaWinPAM)
            End Select
            GlobalData.WriteLogGlobal = True
        End Sub
        ''' <summary>
        ''' Validates the WinPAM export before any import. If NetObdobie.xml, OdchylkyFox.dbf or
        ''' NepritomnostFox.dbf is missing, it raises a message and returns with SpustiImport
        ''' unchanged.
        ''' </summary>
        Private Sub PripravImport(ByVal lAdresaWinPAM As String, ByVal lKontrolaObdobia As Boolean)
            Dim lAdresaVFP As String = lAdresaWinPAM & "\pamw"
            If Not My.Computer.FileSystem.FileExists(lAdresaVFP & "\ExportEcosunNet\NetObdobie.xml") Then
                RaiseEvent Informuj("WinPAM nemá spustenú prípravu na import údajov!", "Spustite v starom systéme WinPAM 'Systém', 'Servisné funkcie'", "voľbu 'H.Príprava na import .NET'", 0, 0)
                Exit Sub
            End If

            If Not My.Computer.FileSystem.FileExists(lAdresaVFP & "\ExportEcosunNet\OdchylkyFox.dbf") Then
                RaiseEvent Informuj("WinPAM nemá spustenú prípravu na import údajov!", "Spustite v starom systéme WinPAM 'Systém', 'Servisné funkcie'", "voľbu 'H.Príprava na import .NET'", 0, 0)
                Exit Sub
            End If
            If Not My.Computer.FileSystem.FileExists(lAdresaVFP & "\ExportEcosunNet\NepritomnostFox.dbf") Then
                RaiseEvent Informuj("WinPAM nemá spustenú prípravu na import údajov!", "Spustite v starom systéme WinPAM 'Systém', 'Servisné funkcie'", "voľbu 'H.Príprava na import .NET'", 0, 0)
                Exit Sub
            End If
            ' Each child node of the XML root must hold month, year and IČO as its first three
            ' children. The values are overwritten on each pass, so the last node decides.
            Dim pomdoc As System.Xml.XmlDocument = New System.Xml.XmlDocument()
            pomdoc.Load(lAdresaVFP & "\ExportEcosunNet\NetObdobie.xml")
            Dim pomStringMesiac As Integer = 0
            Dim pomStringRok As Integer = 0
            Dim pomStringICO As String = String.Empty
            Dim pomStringFirma As String = String.Empty
            For Each eonode As System.Xml.XmlNode In pomdoc.DocumentElement.ChildNodes
                ' CInt throws if the month or year text is not numeric, so a malformed
                ' NetObdobie.xml stops the import with an exception.
                pomStringMesiac = CInt(eonode.ChildNodes(0).InnerXml)
                pomStringRok = CInt(eonode.ChildNodes(1).InnerXml)
                pomStringICO = CStr(eonode.ChildNodes(2).InnerXml).Trim
                pomStringFirma = CStr(eonode.ChildNodes(2).InnerXml).Trim

            Next
            ' The cast requires that AplikaciaData is an AplikaciaDataEcosun at runtime. The
            ' comparison is an exact string match, so leading zeros or spacing in the stored IČO
            ' must agree with the trimmed value from the XML.
            Dim pomICO As String = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.ICO

            If pomICO <> pomStringICO Then
                RaiseEvent Informuj("Importujete dáta do nesprávnej organizácie!", "Skontrolujte, nastavte správne IČO!", String.Empty, 0, 0)
                Exit Sub
            End If
            If lKontrolaObdobia Then
                Dim pomRok As Integer = CInt(AplikaciaData.ROT.AppRok.Rok)
                Dim pomMesiac As Integer = AplikaciaData.ROT.Obdobie
                ' Or evaluates both comparisons. A mismatch in either month or year blocks the
                ' import, and the message shows the WinPAM period as month/year.
                If pomMesiac <> pomStringMesiac Or pomRok <> pomStringRok Then
                    RaiseEvent Informuj("EcoSun PAM nie je nastavená v aktuálnom období ako WinPAM!", String.Format("Zmeňte obdobie v module PAM na obdobie {0}/{1}", pomStringMesiac.ToString.Trim, pomStringRok.ToString.Trim), String.Empty, 0, 0)
                    Exit Sub
                End If
            End If

            SpustiImport = True
        End Sub
        ''' <summary>
        ''' Accounting batch import: the general accounting definitions first, then the social-fund
        ''' definitions from sysppam.dbf.
        ''' </summary>
        Private Sub VykonajImportUctDavky(ByVal lAdresaWinPAM As String)
            importDefinicieUctovania(lAdresaWinPAM)
            importDefinicieUctovaniaSF(lAdresaWinPAM)
        End Sub
        ''' <summary>
        ''' Runs the whole import in a fixed sequence: codebooks, person check, personal data,
        ''' creditors, deductions, the SP user, family members, absences, deviations, averages,
        ''' Q-bonuses, record sheets and monthly summaries. It then processes past periods of the
        ''' current application year and finally the attachments. Each step receives the same WinPAM
        ''' folder.
        ''' </summary>
        Private Sub VykonajImport(ByVal lAdresaWinPAM As String)
            If Not SpustiImport Then Exit Sub
            importCiselnikovPAM(lAdresaWinPAM)
            KontrolaTOsoba(lAdresaWinPAM)
            ImportPersonalnychUdajov(lAdresaWinPAM)
            importVeritelov(lAdresaWinPAM)
            importZrazokZamestnancov(lAdresaWinPAM)
            importUzivatelaZoSP(lAdresaWinPAM)
            importRodinnyPrislusnik(lAdresaWinPAM)
            importNepritomnostiVFP(lAdresaWinPAM)
            importOdchylokVFPAktualnehoRoka(lAdresaWinPAM)
            importPriemerovPrePPU(lAdresaWinPAM)
            importQOdmienPrePriemerPPU(lAdresaWinPAM)
            importEvidencnychListov(lAdresaWinPAM)
            importMesacnychPrehladov(lAdresaWinPAM)
            VykonajImportMinulychObdobi(lAdresaWinPAM, CInt(AplikaciaData.ROT.AppRok.Rok), True, 0, 0)
            ImportPrilohVFP(lAdresaWinPAM)
            RaiseEvent Informuj("Import ukončený!", String.Empty, String.Empty, 1, 0)
        End Sub
        ''' <summary>
        ''' Imports the payroll codebooks one after another: work functions, cost centres,
        ''' supplementary pension, health and social insurers, planning calendars and trade unions.
        ''' </summary>
        Private Sub importCiselnikovPAM(ByVal lAdresaPam As String)
            importPracovnychFunkcii(lAdresaPam)
            importHospodarskyStredisk(lAdresaPam)
            importDDS_SOLLATRA(lAdresaPam)
            importPoistovniZPaSP(lAdresaPam)
            importPlanovacichKalendarov(lAdresaPam)

            importOdboroveZvazy(lAdresaPam)


        End Sub

        ''' <summary>
        ''' Creates an EcoSun user for each live cis_poi row whose druh_poi equals 2. A user is
        ''' created only when no tUzivatel with the same first and last name exists yet.
        ''' </summary>
        Private Sub importUzivatelaZoSP(ByVal lAdresaPAM As String)
            Dim lAdresaVFP As String = lAdresaPAM & "\pamw"
            ' If cis_poi.dbf is missing, the routine returns silently without raising any Informuj
            ' message.
            If Not My.Computer.FileSystem.FileExists(lAdresaVFP & "\cisel\cis_poi.dbf") Then Exit Sub
            Dim vfpConnectionString As String
            vfpConnectionString = "Provider=VFPOLEDB.1;Data Source=" & lAdresaVFP
            Dim sSQL As String = String.Empty

            connection = New OleDbConnection(vfpConnectionString)
            connection.Open()
            ' With SET DELETED OFF, Visual FoxPro returns rows marked as deleted, so deleted() can
            ' be read as a column. This query still drops those rows with !deleted().
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", connection)
            command.ExecuteNonQuery()
            sSQL = String.Format("SELECT deleted() as del_zaznam, poist, pnazov, pulica, pmesto, ppsc, poiico, pico, pucet, pnumkod, druh_poi, var_sym, kon_sym, spe_sym, kodpoi, poimeno, poipriez, poititul, poititulza, poitelefon, poimail FROM cisel\cis_poi where inlist(druh_poi, 2) .and. !deleted()")
            adapter = New OleDbDataAdapter(sSQL, connection)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "cis_poi")
            Dim pomDT = ObneDorDSKmen.Tables("cis_poi")
            Dim pomMaxPos As Integer = pomDT.Rows.Count
            RaiseEvent Informuj("Import užívateľa zo SP", String.Empty, String.Empty, -1, pomDT.Rows.Count)

            Using ObneDordatabaze As New UnitOfWorkEcoSun(AplikaciaData)
                Dim pocetSpracovanych As Integer = 0

                For Each dr As DataRow In pomDT.Rows

                    Dim lMeno As String = dr("poimeno").ToString.Trim
                    Dim lPriezvisko As String = dr("poipriez").ToString.Trim
                    Dim lTitul As String = dr("poititul").ToString.Trim
                    Dim lTitulZa As String = dr("poititulza").ToString.Trim
                    Dim lTelefon As String = dr("poitelefon").ToString.Trim
                    Dim lMail As String = dr("poimail").ToString.Trim

                    pocetSpracovanych += 1
                    RaiseEvent Informuj(lPriezvisko, String.Empty, String.Empty, -3, pocetSpracovanych)
                    ' Matching uses only first and last name. Two insurer rows with the same
                    ' contact person resolve to one user, and an existing user is never updated.
                    Dim vratenyUcet As tUzivatel = ObneDordatabaze.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", GetPropertyName(Of tUzivatel)(Function(p) p.Meno), GetPropertyName(Of tUzivatel)(Function(p) p.Priezvisko)), lMeno, lPriezvisko))

                    If vratenyUcet Is Nothing Then
                        Dim lNoveId As Integer = 0
                        ' The new Id is one more than the highest Id below 900, padded to three
                        ' digits. For example, a highest Id of 041 gives 42, stored as "042"; with
                        ' no such user the result is "001".
                        Dim ltKoneckUzivatelov As XPCollectionSun(Of tUzivatel) = New XPCollectionSun(Of tUzivatel)(ObneDordatabaze, CriteriaOperator.Parse(String.Format("{0}<900", GetPropertyName(Of tUzivatel)(Function(p) p.Id))), New SortProperty("Id", DevExpress.Xpo.DB.SortingDirection.Descending))
                        If ltKoneckUzivatelov.Count > 0 Then lNoveId = ltKoneckUzivatelov(0).Id.ToInteger
                        lNoveId += 1
                        ' The new user is placed in the group named "Administrátori". If that
                        ' group does not exist, no user is created and the row is silently
                        ' skipped.
                        Dim lSkupinaAdministratori As tUzivatelSkupina = ObneDordatabaze.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse(String.Format("{0}=?", GetPropertyName(Of tUzivatelSkupina)(Function(p) p.Meno)), "Administrátori"))
                        If lSkupinaAdministratori IsNot Nothing Then
                            vratenyUcet = New tUzivatel(ObneDordatabaze)
                            vratenyUcet.Meno = lMeno
                            vratenyUcet.Priezvisko = lPriezvisko
                            vratenyUcet.Telefon = lTelefon
                            vratenyUcet.Mail = lMail
                            ' The login name is set to the surname, so two people with the same
                            ' surname get the same LoginMeno.
                            vratenyUcet.LoginMeno = lPriezvisko
                            vratenyUcet.Skupina = lSkupinaAdministratori
                            vratenyUcet.Id = lNoveId.ToString.PadLeft(3, "0"c)
                            vratenyUcet.Save()
                        End If

                    End If
                    ' Committing on every row lets the next row's FindObject and Id search see the
                    ' user just saved, so consecutive rows do not receive the same Id.
                    ObneDordatabaze.CommitChanges()
                Next

                RaiseEvent Informuj("Import užívateľa zo SP - OK", String.Empty, String.Empty, -2, 0)
            End Using


            ObneDorDSKmen.Dispose()
        End Sub


        ''' <summary>
        ''' Fills the statistical fields of existing employment relations and their employees from
        ''' kmen1.dbf. Rows are matched by personal number (osc), and nothing new is created.
        ''' </summary>
        Private Sub importStatistiky(ByVal lAdresaPam As String)
            Dim lAdresaVFP As String = lAdresaPam & "\pamw"
            If Not My.Computer.FileSystem.FileExists(lAdresaVFP & "\subor\kmen1.dbf") Then Exit Sub
            Dim vfpConnectionString As String
            vfpConnectionString = "Provider=VFPOLEDB.1;Data Source=" & lAdresaVFP
            Dim sSQL As String = String.Empty

            Using connection As New OleDbConnection(vfpConnectionString)
                connection.Open()
                Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", connection)
                command.ExecuteNonQuery()
                ' The table is named by its full path here, so the query does not depend on the
                ' connection's data source folder.
                sSQL = String.Format("SELECT deleted() as del_zaznam, osc, kod_obce, kod_vzde, kod_zam, skisco08, pracpoz, odbvzdel1, odbvzdel2, odbvzdel3, kod_prac FROM {0}\subor\kmen1", lAdresaVFP)
                adapter = New OleDbDataAdapter(sSQL, connection)
                ObneDorDSKmen = New DataSet()
                adapter.Fill(ObneDorDSKmen, "kmen1")
                Dim pomDT = ObneDorDSKmen.Tables("kmen1")
                Dim pomMaxPos As Integer = pomDT.Rows.Count

                Using ObneDordatabaze As New UnitOfWorkEcoSun(AplikaciaData)
                    RaiseEvent Informuj("Import štatistických údajov", String.Empty, String.Empty, -1, pomDT.Rows.Count)
                    Dim pocetSpracovanych As Integer = 0

                    Dim chyboveHlasenie As String = String.Empty
                    Dim pocetChybHlaseni As Integer = 0
                    For Each dr As DataRow In pomDT.Rows
                        ' Rows marked deleted in FoxPro are still returned (SET DELETED OFF) and
                        ' are skipped here.
                        Dim lVymazany As Boolean = CBool(dr("del_zaznam"))
                        If lVymazany Then
                            Continue For
                        End If
                        Dim lCislo As String = dr("osc").ToString.Trim
                        Dim ltPracovnyPomer As tPamPracovnyPomer = Nothing
                        chyboveHlasenie = String.Empty

                        ' A missing employment relation is reported with code -4, and the row is
                        ' skipped without counting toward progress.
                        ltPracovnyPomer = ObneDordatabaze.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lCislo))
                        If ltPracovnyPomer Is Nothing Then
                            chyboveHlasenie = String.Format("Pozor, neexistuje pracovný pomer číslo {0}", lCislo)
                            RaiseEvent Informuj(chyboveHlasenie, String.Empty, String.Empty, -4, 0)
                            chyboveHlasenie = String.Empty
                            Continue For
                        End If
                        Dim lKodVzdelania As String = dr("kod_vzde").ToString.Trim
                        Dim lKodZamestnania As String = dr("kod_zam").ToString.Trim
                        Dim lISCO08 As String = dr("skisco08").ToString.Trim
                        Dim lStatisNazovPracPozicie As String = dr("pracpoz").ToString.Trim
                        Dim lrokUkojeniaStred As String = dr("odbvzdel1").ToString.Trim
                        Dim lKodSkoly As String = dr("odbvzdel2").ToString.Trim
                        Dim lKodOdbVzdelania As String = dr("odbvzdel3").ToString.Trim
                        Dim lKodObceObkruh As String = dr("kod_prac").ToString.Trim

                        ltPracovnyPomer.StatisNazovPracPozicie = lStatisNazovPracPozicie
                        ' Each codebook lookup returns Nothing when the code is empty or unknown.
                        ' The assignment then clears the existing reference instead of keeping the
                        ' old value.
                        ltPracovnyPomer.StatisObecPracoviska = ObneDordatabaze.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.KodObce)), lKodObceObkruh))
                        ltPracovnyPomer.StatisISCO08 = ObneDordatabaze.FindObject(Of tSKISCO08)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSKISCO08.Kod)), lISCO08))
                        ' ltPracovnyPomer.Zamestnanec must not be Nothing; otherwise this line
                        ' throws and the whole import stops before the commit.
                        ltPracovnyPomer.Zamestnanec.StatisRokUkonceniaVzdelania = lrokUkojeniaStred
                        ltPracovnyPomer.Zamestnanec.StatisKodOdbVzdelania = ObneDordatabaze.FindObject(Of tcisKOV)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisKOV.Kod)), lKodOdbVzdelania))
                        ltPracovnyPomer.Zamestnanec.StatisKodSkoly = ObneDordatabaze.FindObject(Of tcisSkoly)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisSkoly.Kod)), lKodSkoly))
                        ltPracovnyPomer.Zamestnanec.StatisNajvyssieVzdelanie = ObneDordatabaze.FindObject(Of tNajvyssieVzdelanieTR)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tNajvyssieVzdelanieTR.NajvyssieVzdelanieKod)), lKodVzdelania))
                        pocetSpracovanych += 1
                        If Not String.IsNullOrEmpty(chyboveHlasenie) Then
                            RaiseEvent Informuj(chyboveHlasenie, String.Empty, String.Empty, -4, 0)
                            chyboveHlasenie = String.Empty
                        End If
                        RaiseEvent Informuj("Import štatistických údajov", String.Empty, String.Empty, -3, pocetSpracovanych)
                    Next
                    ' All changes are saved by this one commit after the loop, so an exception on
                    ' any row discards the updates to every row.
                    ObneDordatabaze.CommitChanges()
                    RaiseEvent Informuj("Import štatistických údajov - OK", String.Empty, String.Empty, -2, 0)
                End Using
            End Using


            ObneDorDSKmen.Dispose()
        End Sub

        ''' <summary>
        ''' Creates two social-fund posting definitions from sysppam.dbf: order number 998 carries
        ''' only the debit account, and 999 only the credit account. The cost centre and insurer are
        ''' left empty.
        ''' </summary>
        Private Sub importDefinicieUctovaniaSF(ByVal lAdresaPam As String)
            ' The connection's data source is the cisel folder itself, and the query names the
            ' table by its full path.
            Dim lAdresaVFP As String = lAdresaPam & "\pamw\cisel\"
            If Not My.Computer.FileSystem.FileExists(lAdresaVFP & "sysppam.dbf") Then Exit Sub
            Dim vfpConnectionString As String
            vfpConnectionString = "Provider=VFPOLEDB.1;Data Source=" & lAdresaVFP
            Dim sSQL As String = String.Empty

            Using connection As New OleDbConnection(vfpConnectionString)
                connection.Open()
                Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", connection)
                command.ExecuteNonQuery()
                sSQL = String.Format("Select deleted() As del_zaznam, UCSFMD, UCSFDAL, HSMD, HSDAL FROM {0}sysppam", lAdresaVFP)
                adapter = New OleDbDataAdapter(sSQL, connection)
                ObneDorDSKmen = New DataSet()
                adapter.Fill(ObneDorDSKmen, "sysppam")
                Dim pomDT = ObneDorDSKmen.Tables("sysppam")
                Dim pomMaxPos As Integer = pomDT.Rows.Count
                RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -1, pomDT.Rows.Count)

                Using ObneDordatabaze As New UnitOfWorkEcoSun(AplikaciaData)

                    Dim rokdef As Integer = 0

                    Dim ltPamDefinicieUcto As tPamDefinicieZauctovania = Nothing
                    Dim intervaly As Integer = 0
                    intervaly = 0


                    For Each dr As DataRow In pomDT.Rows
                        Dim lVymazany As Boolean = CBool(dr("del_zaznam"))
                        If lVymazany Then Continue For
                        ' The fixed values apply to every row: all employment types from 10 to 60
                        ' and the +_VypocetSF payroll item.
                        Dim lporcis As Decimal = 998
                        Dim lDruhyPomeru As String = "10,20,30,40,50,60"
                        Dim lFunkcia As String = String.Empty
                        ' Eight doplnlKATEGO calls build lFunkcia in the fixed order 1, 5, 7, 2,
                        ' 8, 4, 6, 3, and the result is stored in PracovneFunkcie.
                        doplnlKATEGO(lFunkcia, 1)
                        doplnlKATEGO(lFunkcia, 5)
                        doplnlKATEGO(lFunkcia, 7)
                        doplnlKATEGO(lFunkcia, 2)
                        doplnlKATEGO(lFunkcia, 8)
                        doplnlKATEGO(lFunkcia, 4)
                        doplnlKATEGO(lFunkcia, 6)
                        doplnlKATEGO(lFunkcia, 3)
                        Dim lPolozky As String = "+_VypocetSF"
                        Dim lmdanal As tUcetAnalytika = Nothing
                        ' Empty account text leaves the analytic account as Nothing; otherwise
                        ' SGetAnalytika resolves the account from the trimmed text.
                        If Not String.IsNullOrEmpty(dr("ucsfmd").ToString.Trim) Then
                            lmdanal = ImportVfpEcosun.SGetAnalytika(ObneDordatabaze, dr("ucsfmd").ToString.Trim)
                        End If
                        Dim ldanal As tUcetAnalytika = Nothing
                        If Not String.IsNullOrEmpty(dr("ucsfdal").ToString.Trim) Then
                            ldanal = ImportVfpEcosun.SGetAnalytika(ObneDordatabaze, dr("ucsfdal").ToString.Trim)
                        End If

                        Dim lHS As tHS = Nothing
                        Dim lPoistovna As tZdravPoistovna = Nothing
                        Dim lnazovprac As String = String.Empty
                        Dim lucel As String = String.Empty
                        Dim lpozn As String = "Tvorba sociálneho fondu"
                        If String.IsNullOrEmpty(lPolozky) Then Continue For
                        ' A row with neither a debit nor a credit account creates nothing and is
                        ' not counted in the progress.
                        If ldanal Is Nothing AndAlso lmdanal Is Nothing Then
                            Continue For
                        End If
                        intervaly += 1
                        RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -3, intervaly)

                        ' Find-or-create: an imported definition 998 that already exists is left
                        ' unchanged, even if the debit account in sysppam has since changed.
                        ltPamDefinicieUcto = ObneDordatabaze.FindObject(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse("PoradCislo=? And Importovany=?", lporcis, True))
                        If ltPamDefinicieUcto Is Nothing Then
                            ltPamDefinicieUcto = New tPamDefinicieZauctovania(ObneDordatabaze)
                            ltPamDefinicieUcto.PoradCislo = lporcis
                            ltPamDefinicieUcto.DruhyPracPomeru = lDruhyPomeru
                            ltPamDefinicieUcto.PracovneFunkcie = lFunkcia
                            ltPamDefinicieUcto.MzdyPolozky = lPolozky
                            ltPamDefinicieUcto.UcetDAL = Nothing
                            ltPamDefinicieUcto.UcetMD = lmdanal
                            ltPamDefinicieUcto.HS = lHS
                            ltPamDefinicieUcto.ZdravPoistovna = lPoistovna
                            ltPamDefinicieUcto.Poznamka = lpozn
                            ltPamDefinicieUcto.Importovany = True
                        End If
                        ' The same lookup is repeated for 999, which carries only the credit
                        ' account, so each side of the posting is its own definition.
                        lporcis = 999
                        ltPamDefinicieUcto = ObneDordatabaze.FindObject(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse("PoradCislo=? And Importovany=?", lporcis, True))
                        If ltPamDefinicieUcto Is Nothing Then
                            ltPamDefinicieUcto = New tPamDefinicieZauctovania(ObneDordatabaze)
                            ltPamDefinicieUcto.PoradCislo = lporcis
                            ltPamDefinicieUcto.DruhyPracPomeru = lDruhyPomeru
                            ltPamDefinicieUcto.PracovneFunkcie = lFunkcia
                            ltPamDefinicieUcto.MzdyPolozky = lPolozky
                            ltPamDefinicieUcto.UcetDAL = ldanal
                            ltPamDefinicieUcto.UcetMD = Nothing
                            ltPamDefinicieUcto.HS = lHS
                            ltPamDefinicieUcto.ZdravPoistovna = lPoistovna
                            ltPamDefinicieUcto.Poznamka = lpozn
                            ltPamDefinicieUcto.Importovany = True

                        End If
                        ' XPO's FindObject searches stored data by default. Committing on every
                        ' row lets later sysppam rows find the 998 and 999 records already
                        ' created, instead of adding duplicates.
                        ObneDordatabaze.CommitChanges()
                    Next
                    RaiseEvent Informuj("Import definície účtovania - OK", String.Empty, String.Empty, -2, 0)

                End Using
            End Using
            ' The DataSet is released only after both Using blocks close the unit of work and the
            ' connection.
            ObneDorDSKmen.Dispose()
        End Sub

    End Class
End Namespace
