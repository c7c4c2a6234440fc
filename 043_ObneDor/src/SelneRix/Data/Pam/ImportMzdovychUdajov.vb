' Imports deviation records for one month from a Visual FoxPro table into the XPO object model.
' importOdchylokVFP builds the path to the current or archived odchyl.dbf and reads it through the
' VFP OLE DB provider into a DataSet held in a field. Inside one unit of work it then deletes the
' deviations and absences that an earlier import created for that month, and writes new ones from
' the source rows. Absence codes go to DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka, code 27 ends
' the employment, and any other code becomes a tPamOdchylky if a wage item with that code exists.
' Progress and messages are reported through the Informuj event.
Imports System.Runtime.InteropServices.Marshal
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports System.Data.OleDb

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo


Imports DevExpress.Utils


Namespace SelneRix.Data.Pam
Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Receives the joined odchyl/kmen rows for the current call; it is created inside
    ''' importOdchylokVFP and disposed at its end.
    ''' </summary>
    Private ObneDorDSKmen As DataSet
    ''' <summary>
    ''' Adapter that filled ObneDorDSKmen; it is replaced on every call.
    ''' </summary>
    Private adapter As OleDbDataAdapter
    ''' <summary>
    ''' Read for the application year (ROT.AppRok.Rok) and the current period (ROT.Obdobie), which
    ''' set the import month and the archive folder name.
    ''' </summary>
    Private AplikaciaData As AplikaciaData

    ''' <summary>
    ''' Raised with a message, two empty strings, a negative code and a number, which is either a
    ''' count or zero; listeners tell the kinds of report apart by the code.
    ''' </summary>
    Public Event Informuj As InformujEventHandler

    ''' <summary>
    ''' lAdresaPam is the root folder, and the data lives under its pamw subfolder. With
    ''' lMesiacOdchylok left at 0, the month comes from ROT.Obdobie and the live subor folder is
    ''' read. A nonzero month that is not marked as the current month reads that month's archive
    ''' folder instead.
    ''' </summary>
    Public Sub importOdchylokVFP(lAdresaPam As String, Optional lMesiacOdchylok As Integer = 0, Optional lJeAktualnyMesiac As Boolean = True)
        Dim lAdresaKmen As String = lAdresaPam & "\pamw"
        Dim lPriecnikArchivu As String
        Dim lNastavenia As String

        lPriecnikArchivu = String.Empty
        If lMesiacOdchylok <> 0 Then
            If lJeAktualnyMesiac = False Then
                ' The archive folder name is the year followed by the month padded to two digits.
                ' For month 3 it is \archiv\ followed by the year digits and 03, so month 11 gives
                ' the year followed by 11.
                lPriecnikArchivu = "\archiv\" & CInt(AplikaciaData.ROT.AppRok.Rok).ToString.Trim & lMesiacOdchylok.ToString.Trim.PadLeft(2, "0"c)
            End If

        End If

        ' The method does nothing when the odchyl table is missing. In that case no existing
        ' records are deleted and no events are raised.
        If Not My.Computer.FileSystem.FileExists(lAdresaKmen & String.Format("{0}\subor\odchyl.dbf", lPriecnikArchivu)) Then
            Return
        End If

        ' The Data Source is the pamw folder itself, so the table paths in the SELECT are relative
        ' to it.
        lNastavenia = "Provider=VFPOLEDB.1;Data Source=" & lAdresaKmen

        Dim lSqlPrikaz As String
        lSqlPrikaz = String.Empty

        Using lPripojenie As New OleDbConnection(lNastavenia)
            lPripojenie.Open()

            ' In Visual FoxPro, SET DELETED OFF makes rows that are marked deleted visible to the
            ' query, so deleted() can return them as del_zaznam and the loop below can skip them
            ' itself.
            Dim deleteCmd As New OleDbCommand("Set Deleted Off", lPripojenie)
            deleteCmd.ExecuteNonQuery()

            ' priprava prikazu na vyber zaznamov
            lSqlPrikaz = String.Format("SELECT deleted() as del_zaznam, kmen.rodcislo as rodcislo, kmen.osc as osc,  druh, udaj_1, udaj_2, dochadz FROM {0}subor\odchyl left join subor\kmen on kmen.osc = odchyl.osc", lPriecnikArchivu & "\")



            ' In the FROM clause, odchyl is prefixed with the archive folder plus a backslash, or
            ' only a backslash for the live data. The kmen table in the join is always taken from
            ' the live subor folder. The left join keeps deviation rows that have no kmen match,
            ' and their osc column then comes back empty.
            adapter = New OleDbDataAdapter(lSqlPrikaz, lPripojenie)
            ObneDorDSKmen = New DataSet

            ' natiahnutie dat z prislusnej databazovej tabulky PAMW do DS
            adapter.Fill(ObneDorDSKmen, "odchyl")

            Dim lRootPAMTabulka As DataTable
            Dim lPocetZaznamovPAMTabulka As Integer

            lRootPAMTabulka = ObneDorDSKmen.Tables("odchyl")
            lPocetZaznamovPAMTabulka = lRootPAMTabulka.Rows.Count

            ' All deletions and inserts share this unit of work. It is committed after each
            ' deletion phase and once after the import loop.
            Using lUnitOfWork As New UnitOfWorkSelneRix(AplikaciaData)

                Dim lDatumOdchylky As DateTime
                Dim lRok As Integer
                Dim lMesiac As Integer
                Dim lDatumKoniec As DateTime
                Dim lListOdchylokPovodnych As List(Of tPamOdchylky)
                Dim lOdchylky As XPCollectionSun
                Dim lKQPoieMazanie As Integer
                Dim lListNepritomnosti As List(Of tPamNepritomnost)


                ' Start notice, carrying the total number of source rows, including deleted ones.
                RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -1, lRootPAMTabulka.Rows.Count)

                ' vymazanie pôvodných hodnôt z SQL
                lDatumOdchylky = Nothing

                ' The year always comes from the application settings, even when an archived month
                ' is imported.
                lRok = CInt(AplikaciaData.ROT.AppRok.Rok)
                lMesiac = 0

                If lMesiacOdchylok = 0 Then
                    lMesiac = AplikaciaData.ROT.Obdobie
                Else
                    lMesiac = lMesiacOdchylok
                End If

                ' The import window runs from the first to the last day of the month. For month 2,
                ' AddMonths(1) gives the first of March, and AddDays(-1) then gives the 28th or
                ' 29th of February.
                lDatumOdchylky = New Date(lRok, lMesiac, 1)
                lDatumKoniec = lDatumOdchylky.AddMonths(1).AddDays(-1)

                '------------------------------------------------------------------------------------------------------------------------------------------
                ' mazanie pôvodných importovaných odchýlok
                lListOdchylokPovodnych = New List(Of tPamOdchylky)

                ' Previously imported deviations are selected by month number and the ImportWinPAM
                ' flag only; the year is not part of the criteria.
                lOdchylky = New XPCollectionSun(lUnitOfWork, GetType(tPamOdchylky), CriteriaOperator.Parse("Mesiac=? And ImportWinPAM=?", lMesiac, True))

                lKQPoieMazanie = 0
                If lOdchylky IsNot Nothing Then
                    ' vytvorim zoznam len tych odchylok ktore chcem
                    For Each lodchylka As tPamOdchylky In lOdchylky
                        lListOdchylokPovodnych.Add(lodchylka)
                    Next

                    ' The objects are copied into a list first, so the deletions do not run while
                    ' the XPO collection is being enumerated.
                    For Each lPovodnaOdchylka As tPamOdchylky In lListOdchylokPovodnych
                        lPovodnaOdchylka.Delete()

                        RaiseEvent Informuj("Mazanie pôvodných odchýlok", String.Empty, String.Empty, -3, lKQPoieMazanie)
                    Next

                    ' The deletions are committed before any new records are created.
                    lUnitOfWork.CommitChanges()

                End If
                '------------------------------------------------------------------------------------------------------------------------------------------
                lListNepritomnosti = New List(Of tPamNepritomnost)
                Dim lNeprit As XPCollectionSun
                ' nacitanie povodnych neprítomností z IS Pamw
                lNeprit = New XPCollectionSun(lUnitOfWork, GetType(tPamNepritomnost), CriteriaOperator.Parse("ImportWinPAM=? And (ObdobieOd>=? And ObdobieOd<=?)", True, lDatumOdchylky, lDatumKoniec))
                If lNeprit IsNot Nothing Then
                    ' vytvorim zoznam len tych neprítomností ktore chcem
                    For Each lNeprit0 As tPamNepritomnost In lNeprit
                        lListNepritomnosti.Add(lNeprit0)
                    Next

                    For Each ltTamNeprit As tPamNepritomnost In lListNepritomnosti
                        ' mažú sa len neprítomnosti od začiatku obdobia
                        If ltTamNeprit.ObdobieOd >= lDatumOdchylky Then
                            ltTamNeprit.Delete()
                        End If
                    Next

                    lUnitOfWork.CommitChanges()

                End If
                ' nacitanie povodnych neprítomností z IS Pamw - koniec
                '------------------------------------------------------------------------------------------------------------------------------------------
                Dim lCharPorov As String
                Dim lPocetReportovaneNeprit As Integer

                lCharPorov = String.Empty
                lPocetReportovaneNeprit = 0
                ' Each source row produces at most one new object or one change. Deleted rows and
                ' rows without an employee number produce nothing.
                For Each lRoot As DataRow In lRootPAMTabulka.Rows

                    ' del_zaznam carries the FoxPro deletion mark that SET DELETED OFF exposed.
                    ' Marked rows are skipped before they are counted.
                    Dim lJeZaznamVymazany As Boolean = CType(lRoot("del_zaznam"), Boolean)
                    If lJeZaznamVymazany Then
                        Continue For
                    End If
                    ' Counts the rows that are not deleted; the count is reported as progress at
                    ' the end of each iteration.
                    lKQPoieMazanie += 1

                    '---------------------

                    If Not DataSpolFun.MaHodnotu(lRoot("osc")) Then
                        Continue For
                    End If


                    Dim lPaOsc As String
                    Dim lDruhOdchylky As String
                    Dim lUdaj1 As Decimal
                    Dim lUdaj2 As Decimal
                    Dim lDochadzka As String

                    lPaOsc = lRoot("osc").ToString.Trim
                    lDruhOdchylky = lRoot("druh").ToString.Trim
                    ' The two amounts are converted from text with the current culture, so each
                    ' row needs a numeric value in udaj_1 and udaj_2.
                    lUdaj1 = CType(lRoot("udaj_1").ToString.Trim, Decimal)
                    lUdaj2 = CType(lRoot("udaj_2").ToString.Trim, Decimal)

                    ' A non-empty dochadz value later marks the new deviation as coming from
                    ' attendance.
                    lDochadzka = lRoot("dochadz").ToString.Trim
                    Dim lNova As tPamOdchylky
                    Dim lPPM As tPamPracovnyPomer
                    lNova = Nothing

                    ' The employment record is matched on its Cislo field against the trimmed osc.
                    ' If no record matches, the row is ignored without a message.
                    lPPM = lUnitOfWork.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lPaOsc))

                    If lPPM IsNot Nothing Then
                        Dim lMzPol As tDefiniciaMzdovaPolozka
                        Dim lNeprItom As tPamNepritomnost

                        lMzPol = Nothing
                        lNeprItom = Nothing

                        lCharPorov = String.Empty

                        ' The druh code picks the handling. Most codes go to
                        ' GetLMzdovaPolozkaOdchylka with a fixed absence kind and label. Codes in
                        ' pairs such as 9 and 1009 call it with the same kind and label and differ
                        ' only in the last Boolean argument.
                        Select Case lDruhOdchylky
                            Case "9"
                                '"Riadna dovolenka"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Riadna_dovolenka, lUdaj1, lUdaj2, lPPM, lNeprItom, "Riadna dovolenka", lCharPorov, False)
                            Case "1009"
                                '"Riadna dovolenka"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Riadna_dovolenka, lUdaj1, lUdaj2, lPPM, lNeprItom, "Riadna dovolenka", lCharPorov, True)

                            Case "10"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Pracovné_voľno_s_náhradou, lUdaj1, lUdaj2, lPPM, lNeprItom, "Zákonné voľno platené", lCharPorov, False)
                            Case "1010"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Pracovné_voľno_s_náhradou, lUdaj1, lUdaj2, lPPM, lNeprItom, "Zákonné voľno platené", lCharPorov, True)

                            Case "2"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Nemoc, lUdaj1, lUdaj2, lPPM, lNeprItom, "Nemoc", lCharPorov, False)
                            Case "3"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Ošetrovné, lUdaj1, lUdaj2, lPPM, lNeprItom, "Ošetrovné", lCharPorov, False)
                            Case "514"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Ošetrovné14d, lUdaj1, lUdaj2, lPPM, lNeprItom, "Ošetrovné 14 dní", lCharPorov, False)
                            Case "590"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Ošetrovné90d, lUdaj1, lUdaj2, lPPM, lNeprItom, "Ošetrovné 90 dní", lCharPorov, False)
                            Case "73"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Ošetrovné, lUdaj1, lUdaj2, lPPM, lNeprItom, "Ošetrovné od 11 dňa", lCharPorov, False)

                            Case "4"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Nepracovný_úraz, lUdaj1, lUdaj2, lPPM, lNeprItom, "Nepracovný úraz", lCharPorov, False)
                            Case "5"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Pracovný_úraz, lUdaj1, lUdaj2, lPPM, lNeprItom, "Pracovný úraz", lCharPorov, False)
                            Case "6"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Materské, lUdaj1, lUdaj2, lPPM, lNeprItom, "Materské", lCharPorov, False)
                            Case "16"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.PV_s_náhradou_nesledované, lUdaj1, lUdaj2, lPPM, lNeprItom, "PV s náhradou nesledované", lCharPorov, False)
                            Case "1016"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.PV_s_náhradou_nesledované, lUdaj1, lUdaj2, lPPM, lNeprItom, "PV s náhradou nesledované", lCharPorov, True)
                            Case "19"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada, lUdaj1, lUdaj2, lPPM, lNeprItom, "PV odbory, zamestnanecká Rada", lCharPorov, False)
                            Case "1019"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada, lUdaj1, lUdaj2, lPPM, lNeprItom, "PV odbory, zamestnanecká Rada", lCharPorov, True)
                            Case "17"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady, lUdaj1, lUdaj2, lPPM, lNeprItom, "Pracovné voľno bez náhrady", lCharPorov, False)
                            Case "1017"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady, lUdaj1, lUdaj2, lPPM, lNeprItom, "Pracovné voľno bez náhrady", lCharPorov, True)
                            Case "18"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Sprevádzanie_člena_rodiny, lUdaj1, lUdaj2, lPPM, lNeprItom, "Sprevádzanie člena rodiny", lCharPorov, False)
                            Case "1018"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Sprevádzanie_člena_rodiny, lUdaj1, lUdaj2, lPPM, lNeprItom, "Sprevádzanie člena rodiny", lCharPorov, True)
                            Case "11"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Náhradné_voľno, lUdaj1, lUdaj2, lPPM, lNeprItom, "Náhradné voľno", lCharPorov, False)
                            Case "1011"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Náhradné_voľno, lUdaj1, lUdaj2, lPPM, lNeprItom, "Náhradné voľno", lCharPorov, True)

                            Case "12"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Školské_voľno, lUdaj1, lUdaj2, lPPM, lNeprItom, "Školské voľno", lCharPorov, False)
                            Case "1012"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Školské_voľno, lUdaj1, lUdaj2, lPPM, lNeprItom, "Školské voľno", lCharPorov, True)

                            Case "13"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Kĺzavé_voľno, lUdaj1, lUdaj2, lPPM, lNeprItom, "Neplatené voľno", lCharPorov, False)
                            Case "14"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Neplatené_voľno, lUdaj1, lUdaj2, lPPM, lNeprItom, "Neplatené voľno", lCharPorov, False)
                            Case "1014"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Neplatené_voľno, lUdaj1, lUdaj2, lPPM, lNeprItom, "Neplatené voľno", lCharPorov, True)

                            Case "15"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Absencia, lUdaj1, lUdaj2, lPPM, lNeprItom, "Absencia", lCharPorov, False)
                            Case "1015"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Absencia, lUdaj1, lUdaj2, lPPM, lNeprItom, "Absencia", lCharPorov, True)

                            Case "1511"
                                ' Absencia bez krátenia dovolenky
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky, lUdaj1, lUdaj2, lPPM, lNeprItom, "Absencia bez krátenia dovolenky", lCharPorov, False)
                            Case "1512"
                                ' Absencia s krátením dovolenky o 2 dni
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni, lUdaj1, lUdaj2, lPPM, lNeprItom, "Absencia krátenie dovolenky 2 dni", lCharPorov, False)

                            Case "26"
                                ' Nariadené voľno 60% zamestnávateľom
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom, lUdaj1, lUdaj2, lPPM, lNeprItom, "Nariadené voľno 60% zamestnávateľom", lCharPorov, False)
                            Case "1026"
                                ' Nariadené voľno 60% zamestnávateľom
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom, lUdaj1, lUdaj2, lPPM, lNeprItom, "Nariadené voľno 60% zamestnávateľom", lCharPorov, True)

                            Case "86"
                                ' Štrajk
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Štrajk, lUdaj1, lUdaj2, lPPM, lNeprItom, "Štrajk", lCharPorov, False)
                            Case "1086"
                                ' Štrajk
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Štrajk, lUdaj1, lUdaj2, lPPM, lNeprItom, "Štrajk", lCharPorov, True)

                            Case "211"
                                ' Náhradné voľno bez náhrady
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Náhradné_voľno_bez_náhrady, lUdaj1, lUdaj2, lPPM, lNeprItom, "Náhradné voľno bez náhrady", lCharPorov, False)

                            Case "36"
                                ' poveternostné vplyvy
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Poveternostné_vplyvy, lUdaj1, lUdaj2, lPPM, lNeprItom, "Poveternostné vplyvy", lCharPorov, False)
                            Case "1036"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Poveternostné_vplyvy, lUdaj1, lUdaj2, lPPM, lNeprItom, "Poveternostné vplyvy", lCharPorov, True)
                            Case "61"
                                ' Výkon funkcie
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Výkon_funkcie, lUdaj1, lUdaj2, lPPM, lNeprItom, "Výkon funkcie", lCharPorov, False)

                            Case "72"
                                lNeprItom = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(lUnitOfWork, lRok, lMesiac, enumDruhNepritomnosti.Zánik_podporného_obdobia, lUdaj1, lUdaj2, lPPM, lNeprItom, "Zánik podporného obdobia", lCharPorov, False)

                            ' The end date uses the application's period, not lMesiac, with the
                            ' day taken from udaj_1. For example, 15 gives the 15th of
                            ' ROT.Obdobie. Convert.ToInt32 rounds a fractional day. The change is
                            ' saved with the final CommitChanges.
                            Case "27"   ' ak je tento status, tak skončí PP dňom z údaja 1
                                lPPM.Koniec = New DateTime(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, Convert.ToInt32(lUdaj1), 0, 0, 0)
                            Case Else

                                ' For any other code, a wage item definition whose Kod equals the
                                ' druh text is looked up. If none exists, the row is dropped
                                ' silently.
                                lMzPol = lUnitOfWork.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lDruhOdchylky))
                                If lMzPol IsNot Nothing Then
                                    lNova = New tPamOdchylky(lUnitOfWork)
                                    lNova.Odchylka = lMzPol

                                    lNova.PracPomer = lPPM
                                    lNova.iMesiac = lMesiac
                                    lNova.iRok = lRok
                                    lNova.Hodnota1 = lUdaj1
                                    lNova.Hodnota2 = lUdaj2
                                    ' The new record is flagged as imported, not
                                    ' program-generated. That ImportWinPAM flag is what lets the
                                    ' next import find and delete it.
                                    lNova.GenerovanaProgramom = False
                                    lNova.ImportWinPAM = True
                                    If String.IsNullOrEmpty(lDochadzka) Then
                                        lNova.ImportDochadzky = False
                                    Else
                                        lNova.ImportDochadzky = True
                                    End If
                                    ' Save registers the object with the unit of work. It reaches
                                    ' the database only with the CommitChanges after the loop.
                                    lNova.Save()

                                End If

                        End Select

                        ' If lCharPorov holds text after the Select, it is reported with code -4
                        ' and cleared, so the next row starts with an empty message.
                        If Not String.IsNullOrEmpty(lCharPorov) Then
                            RaiseEvent Informuj(lCharPorov, String.Empty, String.Empty, -4, 0)
                            lCharPorov = String.Empty
                        End If

                    End If

                    '---------------------

                    ' informovanie o priebehu
                    RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -3, lKQPoieMazanie)
                Next

                ' Writes all new deviations, absences and end-date changes in one commit. An
                ' exception before this point leaves the new rows uncommitted, but the deletions
                ' committed earlier stay in place.
                lUnitOfWork.CommitChanges()
                ' informovanie o ukonceni akcie
                RaiseEvent Informuj("Import Odchýlok - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using

        ' The DataSet is disposed only on this path. The early return at the file check happens
        ' before it is created.
        ObneDorDSKmen.Dispose()

    End Sub


End Class
End Namespace
