' Imports payroll and personnel data from a legacy payroll installation's Visual FoxPro tables and
' XML export into the application's XPO objects. Each public import overload turns global logging
' off and calls PripravImport, which checks the export files, the organisation's ICO and, if
' asked, the accounting period. It then runs either the whole import sequence or one named
' section, and turns logging back on. Each section opens a VFP OLE DB connection under the pamw
' folder and fills the shared ObneDorDSKmen DataSet through the shared adapter field. It writes
' objects through a UnitOfWorkEcoSun and reports progress and problems through the Informuj event.
Imports System.Xml
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports VfpOleDb
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports ObneDor.Fw.Base

Partial Public Class ImportMzdovychUdajov
    Implements System.IDisposable

    ''' <summary>
    ''' In this file the fourth argument is a status code. Preparation failures use 0 and the final
    ''' "finished" message uses 1. Within a section, -1 opens it with the row total as the fifth
    ''' argument, -3 reports progress with a running counter, -4 is a per-row warning, and -2 closes
    ''' the section.
    ''' </summary>
    Public Event Informuj As InformujEventHandler

    Dim impVFP As ImportMzdovychUdajov

    ''' <summary>
    ''' Shared scratch DataSet. Each section method replaces it with a new one, fills it, and
    ''' disposes it at the end, so two sections must not run on one instance at the same time.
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
    ''' Reassigned by every section method to a new adapter for that section's query. It holds no
    ''' state between sections.
    ''' </summary>
    Dim adapter As OleDbDataAdapter
    Dim connection As OleDbConnection

    Dim EcoSunDataCesta As String


    Dim ObneDorDat As Boolean
    Dim LastImportDate As Date
    ''' <summary>
    ''' Set to True only at the end of PripravImport after every check passes, and not reset to
    ''' False anywhere in this file. VykonajImport and importPriemerovNaNahradu read it to decide
    ''' whether to import.
    ''' </summary>
    Dim SpustiImport As Boolean = False
    Public neimportovatZrazky As Boolean = False

    ''' <summary>
    ''' Supplies the application year and period, and, through a cast to AplikaciaDataEcosun, the
    ''' organisation settings used by PripravImport.
    ''' </summary>
    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData

    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' Earliest import date: January 1 of the application year, moved back five years. An
    ''' application year N gives January 1 of N-5.
    ''' </summary>
    Public ReadOnly Property ImpDatumMin As Date
        Get
            Dim cases As AplikaciaBase = AplikaciaData
            Return New Date(CInt(cases.ROT.AppRok.Rok), 1, 1, 0, 0, 0).AddYears(-5)
        End Get
    End Property

    ''' <summary>
    ''' PripravImport casts the given object to AplikaciaDataEcosun, so it must be an instance of
    ''' that type, or the ICO check throws.
    ''' </summary>
    Sub New(ByVal lAplikaciadata As ObneDor.Fw.Data.AplikaciaData)

        Me.AplikaciaData = lAplikaciadata

    End Sub


    ''' <summary>
    ''' Runs preparation without the period check and then imports deviations for the given month.
    ''' Logging is turned back on only if both calls return normally.
    ''' </summary>
    Public Sub import(ByVal lAdresaWinPAM As String, ByVal lMesiac As Integer, ByVal lAktualneObdobie As Boolean)
        GlobalData.WriteLogGlobal = False
        PripravImport(lAdresaWinPAM, False)
        importOdchylokVFP(lAdresaWinPAM, lMesiac, lAktualneObdobie)
        GlobalData.WriteLogGlobal = True
    End Sub


    ''' <summary>
    ''' Imports replacement-pay averages only if preparation succeeded. With lIbaQodmeny set, the
    ''' averages step is skipped and only the Q-reward step runs.
    ''' </summary>
    Public Sub importPriemerovNaNahradu(ByVal lAdresaWinPAM As String, Optional ByVal lIbaQodmeny As Boolean = False)
        GlobalData.WriteLogGlobal = False
        PripravImport(lAdresaWinPAM, False)
        If SpustiImport Then
            If lIbaQodmeny = False Then importPriemerovPrePPU(lAdresaWinPAM)
            importQOdmienPrePriemerPPU(lAdresaWinPAM)
        End If
        GlobalData.WriteLogGlobal = True
    End Sub


    ''' <summary>
    ''' Full import. Preparation includes the period check, so the application's year and period
    ''' must match the export's month and year.
    ''' </summary>
    Public Sub import(ByVal lAdresaWinPAM As String)
        GlobalData.WriteLogGlobal = False
        PripravImport(lAdresaWinPAM, True)
        VykonajImport(lAdresaWinPAM)
        GlobalData.WriteLogGlobal = True
    End Sub


    ''' <summary>
    ''' Runs preparation with the period check, then exactly one section chosen by an exact string
    ''' match. Any other value runs only the preparation.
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
    ''' Validates the export before any import. On a missing file or a mismatch it raises Informuj
    ''' with code 0 and returns early, leaving SpustiImport unchanged.
    ''' </summary>
    Private Sub PripravImport(ByVal lAdresaWinPAM As String, ByVal lKontrolaObdobia As Boolean)
        Dim lCestaPam As String = lAdresaWinPAM & "\pamw"
        ' All three export files must exist in pamw\ExportEcosunNet. Each missing file produces
        ' the same instruction message.
        If Not My.Computer.FileSystem.FileExists(lCestaPam & "\ExportEcosunNet\NetObdobie.xml") Then
            RaiseEvent Informuj("WinPAM nemá spustenú prípravu na import údajov!", "Spustite v starom systéme WinPAM 'Systém', 'Servisné funkcie'", "voľbu 'H.Príprava na import .NET'", 0, 0)
            Exit Sub
        End If
        If Not My.Computer.FileSystem.FileExists(lCestaPam & "\ExportEcosunNet\OdchylkyFox.dbf") Then
            RaiseEvent Informuj("WinPAM nemá spustenú prípravu na import údajov!", "Spustite v starom systéme WinPAM 'Systém', 'Servisné funkcie'", "voľbu 'H.Príprava na import .NET'", 0, 0)
            Exit Sub
        End If
        If Not My.Computer.FileSystem.FileExists(lCestaPam & "\ExportEcosunNet\NepritomnostFox.dbf") Then
            RaiseEvent Informuj("WinPAM nemá spustenú prípravu na import údajov!", "Spustite v starom systéme WinPAM 'Systém', 'Servisné funkcie'", "voľbu 'H.Príprava na import .NET'", 0, 0)
            Exit Sub
        End If
        Dim lXmlDoc As New XmlDocument
        Dim lMesiac As Integer = 0
        Dim lRok As Integer = 0
        Dim IcoDatFile As String = String.Empty
        Dim IcoAppData As String = String.Empty

        ' Every child of the root element is read by position: child 0 is the month, 1 is the
        ' year, 2 is the ICO. With several children, the values of the last one are kept. A
        ' non-numeric month or year makes CInt throw.
        lXmlDoc.Load(lCestaPam & "\ExportEcosunNet\NetObdobie.xml")
        For Each xElem As XmlNode In lXmlDoc.DocumentElement.ChildNodes
            lMesiac = CInt(xElem.ChildNodes(0).InnerXml)
            lRok = CInt(xElem.ChildNodes(1).InnerXml)
            IcoDatFile = xElem.ChildNodes(2).InnerXml.Trim
            IcoAppData = xElem.ChildNodes(2).InnerXml.Trim
        Next
        ' Only the file's ICO is trimmed, and the comparison is an exact string comparison. Any
        ' difference, including spacing in the settings value, stops the import.
        Dim lIco As String = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.ICO
        If lIco <> IcoDatFile Then
            RaiseEvent Informuj("Importujete dáta do nesprávnej organizácie!", "Skontrolujte, nastavte správne IČO!", String.Empty, 0, 0)
            Exit Sub
        End If
        ' The period matches only when both the application year and the application period equal
        ' the file's values. For example, a file month of 3 against an application period of 4
        ' raises the message telling the user to switch to 3/year.
        If lKontrolaObdobia Then
            Dim lroky As AplikaciaBase = AplikaciaData
            Dim lAppRok As Integer = CInt(lroky.ROT.AppRok.Rok)
            Dim lMesaic As Integer = lroky.ROT.Obdobie
            If lMesaic <> lMesiac Or lAppRok <> lRok Then
                RaiseEvent Informuj("EcoSun PAM nie je nastavená v aktuálnom období ako WinPAM!",
                                    String.Format("Zmeňte obdobie v module PAM na obdobie {0}/{1}", lMesiac.ToString.Trim, lRok.ToString.Trim),
                                     String.Empty, 0, 0)
                Exit Sub
            End If
        End If
        ' Reached only when all checks above have passed.
        SpustiImport = True
    End Sub

    ''' <summary>
    ''' Loads the general accounting definitions first and then the social-fund definitions. Neither
    ''' step consults SpustiImport.
    ''' </summary>
    Private Sub VykonajImportUctDavky(ByVal lAdresaWinPAM As String)
        importDefinicieUctovania(lAdresaWinPAM)
        importDefinicieUctovaniaSF(lAdresaWinPAM)
    End Sub


    ''' <summary>
    ''' The sections run in a fixed sequence: code lists first, then person records, deductions,
    ''' users, family members, absences, deviations, averages and the remaining sections. One
    ''' completion message with code 1 follows.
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
        ' Past periods are imported for the current application year, with a flag of True and two
        ' zero arguments.
        VykonajImportMinulychObdobi(lAdresaWinPAM, CInt(AplikaciaData.ROT.AppRok.Rok), True, 0, 0)
        ImportPrilohVFP(lAdresaWinPAM)
        RaiseEvent Informuj("Import ukončený!", String.Empty, String.Empty, 1, 0)

    End Sub

    ''' <summary>
    ''' Imports the code lists (work functions, cost centres, supplementary pension insurers, health
    ''' and social insurers, planning calendars, trade unions) in this order.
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
    ''' Creates an application user for each contact person stored on a social-insurance record.
    ''' Users that already exist with the same first and last name are left unchanged.
    ''' </summary>
    Private Sub importUzivatelaZoSP(ByVal lAdresaPAM As String)
        Dim lCestaPam As String = lAdresaPAM & "\pamw"

        If Not My.Computer.FileSystem.FileExists(lCestaPam & "\cisel\cis_poi.dbf") Then Exit Sub

        Dim lConstring As String = "Provider=VFPOLEDB.1;Data Source=" & lCestaPam
        Dim lSqlSt As String = String.Empty

        Using lConn As New OleDbConnection(lConstring)
            lConn.Open()
            ' Turning Deleted off makes the provider return deleted FoxPro rows. This query
            ' excludes them itself with !deleted().
            Dim lcmd As New OleDbCommand("Set Deleted Off", lConn)
            lcmd.ExecuteNonQuery()
            ' inlist(druh_poi, 2) keeps only records whose insurer type is 2.
            lSqlSt = String.Format("SELECT deleted() as del_zaznam, poist, pnazov, pulica, pmesto, ppsc, poiico, pico, pucet, pnumkod, druh_poi, var_sym, kon_sym, spe_sym, kodpoi, poimeno, poipriez, poititul, poititulza, poitelefon, poimail FROM cisel\cis_poi where inlist(druh_poi, 2) .and. !deleted()")
            adapter = New OleDbDataAdapter(lSqlSt, lConn)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "cis_poi")
            Dim lTabulka As DataTable
            lTabulka = ObneDorDSKmen.Tables("cis_poi")

            Dim lPocet As Integer = lTabulka.Rows.Count

            RaiseEvent Informuj("Import užívateľa zo SP", String.Empty, String.Empty, -1, lTabulka.Rows.Count)
            Using lSession As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lCitacRiadkov As Integer = 0
                For Each dRow As DataRow In lTabulka.Rows
                    Dim lMeno As String = dRow.Item("poimeno").ToString.Trim
                    Dim lPriezvisko As String = dRow.Item("poipriez").ToString.Trim
                    Dim lTitul As String = dRow.Item("poititul").ToString.Trim
                    Dim lTitulZa As String = dRow.Item("poititulza").ToString.Trim
                    Dim lTelefon As String = dRow.Item("poitelefon").ToString.Trim
                    Dim lMail As String = dRow.Item("poimail").ToString.Trim


                    lCitacRiadkov += 1
                    RaiseEvent Informuj(lPriezvisko, String.Empty, String.Empty, -3, lCitacRiadkov)
                    ' Existing users are matched on both Meno and Priezvisko. A match skips
                    ' creation entirely, so its phone and mail are not updated.
                    Dim Uzivatel As tUzivatel = lSession.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tUzivatel.Meno), NameOf(tUzivatel.Priezvisko)), lMeno, lPriezvisko))
                    If Uzivatel Is Nothing Then
                        Dim nnLoginvyp As Integer = 0
                        ' The new Id is one more than the highest Id below 900. It is taken from
                        ' the first item of the descending sort, or 0 when there is none.
                        Dim nmp As XPCollectionSun(Of tUzivatel) = New XPCollectionSun(Of tUzivatel)(lSession, CriteriaOperator.Parse(String.Format("{0}<900", NameOf(tUzivatel.Id))), New SortProperty(NameOf(tUzivatel.Id), DevExpress.Xpo.DB.SortingDirection.Descending))
                        If nmp.Count > 0 Then
                            nnLoginvyp = nmp.Object(0).Id.ToInteger
                        End If
                        ' For example, a highest existing Id of "041" gives 42, which is stored as
                        ' "042". With no users below 900 the result is "001".
                        nnLoginvyp += 1

                        ' A user is created only when a group named Administrátori exists.
                        ' Otherwise the row is skipped silently. The login name is set to the
                        ' surname.
                        Dim Skupina As tUzivatelSkupina = lSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUzivatelSkupina.Meno)), "Administrátori"))
                        If Not Skupina Is Nothing Then
                            Uzivatel = New tUzivatel(lSession)
                            Uzivatel.Meno = lMeno
                            Uzivatel.Priezvisko = lPriezvisko
                            Uzivatel.Telefon = lTelefon
                            Uzivatel.Mail = lMail
                            Uzivatel.LoginMeno = lPriezvisko
                            Uzivatel.Skupina = Skupina
                            ' PadLeft only adds zeros. Values of 1000 or more keep all their
                            ' digits.
                            Uzivatel.Id = CStr(nnLoginvyp).PadLeft(3, "0"c)
                            Uzivatel.Save()

                        End If
                    End If
                    ' Changes are committed after every row, so a later row with the same name
                    ' finds the user just created, and the next-Id query sees its Id.
                    lSession.CommitChanges()
                Next
                RaiseEvent Informuj("Import užívateľa zo SP - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
        ' Releases the shared DataSet after the connection and session have been closed.
        ObneDorDSKmen.Dispose()
    End Sub
    ''' <summary>
    ''' Copies statistical classification data from kmen1 onto existing employment relationships and
    ''' their employees. Nothing is created here: rows whose osc has no matching employment
    ''' relationship raise a -4 warning and are skipped.
    ''' </summary>
    Private Sub importStatistiky(ByVal lAdresaPam As String)
        Dim lCestaPam As String = lAdresaPam & "\pamw"

        If Not My.Computer.FileSystem.FileExists(lCestaPam & "\subor\kmen1.dbf") Then Exit Sub

        Dim lConstring As String = "Provider=VFPOLEDB.1;Data Source=" & lCestaPam
        Dim lSqlSt As String = String.Empty

        Using lConn As New OleDbConnection(lConstring)
            lConn.Open()
            Dim lcmd As New OleDbCommand("Set Deleted Off", lConn)
            lcmd.ExecuteNonQuery()

            ' With Deleted off, deleted FoxPro rows are returned together with their del_zaznam
            ' flag, and the loop skips the flagged ones.
            lSqlSt = String.Format("SELECT deleted() as del_zaznam, osc, kod_obce, kod_vzde, kod_zam, skisco08, pracpoz, odbvzdel1, odbvzdel2, odbvzdel3, kod_prac FROM {0}\subor\kmen1", lCestaPam)
            adapter = New OleDbDataAdapter(lSqlSt, lConn)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "kmen1")
            Dim lTabulka As DataTable
            lTabulka = ObneDorDSKmen.Tables("kmen1")

            Dim lPocet As Integer = lTabulka.Rows.Count
            Using lSession As New UnitOfWorkEcoSun(AplikaciaData)
                RaiseEvent Informuj("Import štatistických údajov", String.Empty, String.Empty, -1, lTabulka.Rows.Count)

                Dim lCitacRiadkov As Integer = 0
                Dim lHlaskaChyby As String = String.Empty
                Dim lKriterium As Integer = 0
                For Each dRow As DataRow In lTabulka.Rows
                    Dim lDelZaznam As Boolean = CBool(dRow.Item("del_zaznam"))
                    If lDelZaznam Then Continue For

                    Dim lCislo As String = dRow.Item("osc").ToString.Trim

                    lHlaskaChyby = String.Empty
                    Dim lPracPomer As tPamPracovnyPomer = Nothing
                    ' osc is matched against tPamPracovnyPomer.Cislo after trimming.
                    lPracPomer = lSession.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lCislo))
                    If lPracPomer Is Nothing Then
                        lHlaskaChyby = String.Format("Pozor, neexistuje pracovný pomer číslo {0}", lCislo)
                        RaiseEvent Informuj(lHlaskaChyby, String.Empty, String.Empty, -4, 0)
                        lHlaskaChyby = String.Empty
                        Continue For
                    End If
                    Dim lKodVzdelania As String = dRow.Item("kod_vzde").ToString.Trim
                    Dim lKodZam As String = dRow.Item("kod_zam").ToString.Trim
                    Dim lISCO08 As String = dRow.Item("skisco08").ToString.Trim
                    Dim lPracPoz As String = dRow.Item("pracpoz").ToString.Trim
                    Dim lOdbVzdel1 As String = dRow.Item("odbvzdel1").ToString.Trim
                    Dim lOdbVzdel2 As String = dRow.Item("odbvzdel2").ToString.Trim
                    Dim lOdbVzdel3 As String = dRow.Item("odbvzdel3").ToString.Trim
                    Dim lKodPrac As String = dRow.Item("kod_prac").ToString.Trim

                    lPracPomer.StatisNazovPracPozicie = lPracPoz
                    ' FindObject returns Nothing for an unknown code, so a code missing from a
                    ' reference table clears the existing reference instead of keeping the
                    ' previous value.
                    lPracPomer.StatisObecPracoviska = lSession.FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tObce.KodObce)), lKodPrac))
                    lPracPomer.StatisISCO08 = lSession.FindObject(Of tSKISCO08)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSKISCO08.Kod)), lISCO08))

                    lPracPomer.Zamestnanec.StatisRokUkonceniaVzdelania = lOdbVzdel1
                    lPracPomer.Zamestnanec.StatisKodOdbVzdelania = lSession.FindObject(Of tcisKOV)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisKOV.Kod)), lOdbVzdel3))
                    lPracPomer.Zamestnanec.StatisKodSkoly = lSession.FindObject(Of tcisSkoly)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisSkoly.Kod)), lOdbVzdel2))
                    lPracPomer.Zamestnanec.StatisNajvyssieVzdelanie = lSession.FindObject(Of tNajvyssieVzdelanieTR)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tNajvyssieVzdelanieTR.NajvyssieVzdelanieKod)), lKodVzdelania))

                    ' Counts only rows that were actually applied, and is used as the progress
                    ' value for code -3.
                    lKriterium = lKriterium + 1

                    If String.IsNullOrEmpty(lHlaskaChyby) = False Then
                        RaiseEvent Informuj(lHlaskaChyby, String.Empty, String.Empty, -4, 0)
                        lHlaskaChyby = String.Empty
                    End If
                    RaiseEvent Informuj("Import štatistických údajov", String.Empty, String.Empty, -3, lKriterium)

                Next
                ' All rows are committed together in one call. An exception during the loop leaves
                ' nothing from this section saved.
                lSession.CommitChanges()
                RaiseEvent Informuj("Import štatistických údajov - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
        ObneDorDSKmen.Dispose()
    End Sub

    ''' <summary>
    ''' Creates two imported accounting definitions for building the social fund from sysppam's
    ''' UCSFMD and UCSFDAL account codes. PoradCislo 998 holds the debit (MD) account and 999 holds
    ''' the credit (DAL) account.
    ''' </summary>
    Private Sub importDefinicieUctovaniaSF(ByVal lAdresaPam As String)
        Dim lCestaPam As String = lAdresaPam & "\pamw\cisel\"
        If Not My.Computer.FileSystem.FileExists(lCestaPam & "sysppam.dbf") Then Exit Sub
        Dim lConstring As String = "Provider=VFPOLEDB.1;Data Source=" & lCestaPam
        Dim lSqlSt As String = String.Empty
        Using lConn As New OleDbConnection(lConstring)

            lConn.Open()
            Dim lcmd As New OleDbCommand("Set Deleted Off", lConn)
            lcmd.ExecuteNonQuery()

            lSqlSt = String.Format("Select deleted() As del_zaznam, UCSFMD, UCSFDAL, HSMD, HSDAL FROM {0}sysppam", lCestaPam)

            adapter = New OleDbDataAdapter(lSqlSt, lConn)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "sysppam")
            Dim lTabulka As DataTable
            lTabulka = ObneDorDSKmen.Tables("sysppam")

            Dim lPocet As Integer = lTabulka.Rows.Count

            RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -1, lTabulka.Rows.Count)
            Using unikprev As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lCitacRiadkov As Integer = 0
                Dim lDefUcto As tPamDefinicieZauctovania = Nothing
                Dim lKriterium As Integer = 0
                lKriterium = 0
                For Each dRow As DataRow In lTabulka.Rows
                    Dim lDelZaznam As Boolean = CBool(dRow.Item("del_zaznam"))
                    If lDelZaznam Then Continue For
                    ' Declared inside the loop, so each row starts at 998 and reuses the same two
                    ' sequence numbers.
                    Dim lpc As Decimal = 998
                    Dim lDruhPracPom As String = "10,20,30,40,50,60"
                    Dim lPracFunkcie As String = String.Empty
                    ' lPracFunkcie is passed to doplnlKATEGO once for each category code, in the
                    ' order 1,5,7,2,8,4,6,3, before it is stored on both definitions.
                    doplnlKATEGO(lPracFunkcie, 1)
                    doplnlKATEGO(lPracFunkcie, 5)
                    doplnlKATEGO(lPracFunkcie, 7)
                    doplnlKATEGO(lPracFunkcie, 2)
                    doplnlKATEGO(lPracFunkcie, 8)
                    doplnlKATEGO(lPracFunkcie, 4)
                    doplnlKATEGO(lPracFunkcie, 6)
                    doplnlKATEGO(lPracFunkcie, 3)

                    Dim lMzdyPolozky As String = "+_VypocetSF"
                    Dim lUctoMd As tUcetAnalytika = Nothing
                    ' Blank account codes are not looked up. The account then stays Nothing.
                    If Not String.IsNullOrEmpty(dRow.Item("ucsfmd").ToString.Trim) Then lUctoMd = ImportVfpEcosun.SGetAnalytika(unikprev, dRow.Item("ucsfmd").ToString.Trim)
                    Dim lUctoDal As tUcetAnalytika = Nothing
                    If Not String.IsNullOrEmpty(dRow.Item("ucsfdal").ToString.Trim) Then lUctoDal = ImportVfpEcosun.SGetAnalytika(unikprev, dRow.Item("ucsfdal").ToString.Trim)
                    Dim lHs As tHS = Nothing
                    Dim lzdravPoistovna As tZdravPoistovna = Nothing

                    Dim lselekcia As String = String.Empty
                    Dim lOcenenie As String = String.Empty
                    Dim lPoznamka As String = "Tvorba sociálneho fondu"

                    If String.IsNullOrEmpty(lMzdyPolozky) Then Continue For
                    ' A row is skipped when neither account code yields an account. Because the
                    ' item string is a constant, the check just above never skips anything.
                    If lUctoDal Is Nothing AndAlso lUctoMd Is Nothing Then Continue For
                    lKriterium = lKriterium + 1

                    RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -3, lKriterium)

                    ' An imported definition with PoradCislo 998 is created only if none exists.
                    ' An existing one is not updated, so a rerun with different accounts keeps the
                    ' old ones.
                    lDefUcto = unikprev.FindObject(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse("PoradCislo=? And Importovany=?", lpc, True))
                    If lDefUcto Is Nothing Then
                        lDefUcto = New tPamDefinicieZauctovania(unikprev)
                        lDefUcto.PoradCislo = lpc
                        lDefUcto.DruhyPracPomeru = lDruhPracPom
                        lDefUcto.PracovneFunkcie = lPracFunkcie
                        lDefUcto.MzdyPolozky = lMzdyPolozky
                        lDefUcto.UcetDAL = Nothing
                        lDefUcto.UcetMD = lUctoMd
                        lDefUcto.HS = lHs
                        lDefUcto.ZdravPoistovna = lzdravPoistovna
                        lDefUcto.Poznamka = lPoznamka
                        lDefUcto.Importovany = True
                    End If

                    ' Same rule for 999. Because lUctoDal is stored here, a blank credit code
                    ' still creates 999 with no account when the debit code resolved.
                    lpc = 999

                    lDefUcto = unikprev.FindObject(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse("PoradCislo=? And Importovany=?", lpc, True))
                    If lDefUcto Is Nothing Then
                        lDefUcto = New tPamDefinicieZauctovania(unikprev)
                        lDefUcto.PoradCislo = lpc
                        lDefUcto.DruhyPracPomeru = lDruhPracPom
                        lDefUcto.PracovneFunkcie = lPracFunkcie
                        lDefUcto.MzdyPolozky = lMzdyPolozky
                        lDefUcto.UcetDAL = lUctoDal
                        lDefUcto.UcetMD = Nothing
                        lDefUcto.HS = lHs
                        lDefUcto.ZdravPoistovna = lzdravPoistovna
                        lDefUcto.Poznamka = lPoznamka
                        lDefUcto.Importovany = True
                    End If
                    ' Committing per row lets a later sysppam row find the 998 and 999 definitions
                    ' that an earlier row created, so at most one of each is created per run.
                    unikprev.CommitChanges()
                Next
                RaiseEvent Informuj("Import definície účtovania - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
        ObneDorDSKmen.Dispose()
    End Sub

End Class
