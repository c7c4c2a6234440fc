' Imports one month of payroll deviation records from a Visual FoxPro table into the application's
' data store through an XPO unit of work. The month comes from the caller or from the
' application's current period, and it decides whether the current table or an archived copy is
' read. Earlier rows marked ImportWinPAM for that month are deleted and committed first, so
' repeated imports replace rather than add. Each live source row is then matched to an employment
' record by personal number and turned into an absence, a change to the employment end date, or a
' new deviation object. Progress and messages go out through the Informuj event, and all new data
' is written by one final commit.
Imports DevExpress.Spreadsheet
Imports DevExpress.Data.Filtering
Imports Microsoft.Office.Interop
Imports VfpOleDb
Imports System.Runtime.InteropServices
Imports ObneDor.Fw.Data.XPBaseObjectSun
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.EditForm
Imports ObneDor.Fw.Win.PlanovanieVystaveniaFaktur

Partial Public Class ImportMzdovychUdajov

#Region "Import 3 objekty"

    ''' <summary>
    ''' lMesiacOdchylok = 0 means the application's current period (AplikaciaData.ROT.Obdobie). A
    ''' non-zero month with lJeAktualnyMesiac False reads that month's archive folder, while a
    ''' non-zero month with True reads the live folder. The method returns without raising any event
    ''' when the source table is missing.
    ''' </summary>
    Public Sub importOdchylokVFP(ByVal lAdresaPam As String, Optional ByVal lMesiacOdchylok As Integer = 0, Optional ByVal lJeAktualnyMesiac As Boolean = True) 'pamw\SUBOR\kmen

        ' Every source path below is built under this pamw folder, which is also the OLE DB data
        ' source.
        Dim skutVFPPam As String = lAdresaPam & "\pamw"
        Dim podSkutVFPPam As String = String.Empty

        ' The archive subfolder joins the application year to a two-digit month. For example, year
        ' 2024 and month 3 give "\archiv\202403".
        If lMesiacOdchylok <> 0 Then
            If lJeAktualnyMesiac = False Then
                podSkutVFPPam = "\archiv\" & CType(AplikaciaData.ROT.AppRok.Rok, Integer).ToString.Trim & lMesiacOdchylok.ToString.Trim.PadLeft(2, "0"c)
            End If
        End If

        ' For that example the file checked is lAdresaPam\pamw\archiv\202403\subor\odchyl.dbf. For
        ' the live month it is lAdresaPam\pamw\subor\odchyl.dbf.
        If My.Computer.FileSystem.FileExists(skutVFPPam & String.Format("{0}\subor\odchyl.dbf", podSkutVFPPam)) = False Then
            Exit Sub
        End If

        ' The archive subfolder is not part of the data source. It is added to the FROM clause
        ' instead, so relative table paths in the query resolve from pamw.
        Dim sCesta As String = "Provider=VFPOLEDB.1;Data Source=" & skutVFPPam

        Dim sSql As String = String.Empty

        Using connection As New OleDbConnection(sCesta)
            connection.Open()

            ' With SET DELETED OFF, VFP also returns rows that are only marked for deletion. The
            ' query therefore selects deleted() as del_zaznam so the row loop can skip those rows
            ' itself.
            Dim cmd_del As New OleDbCommand("Set Deleted Off", connection)
            cmd_del.ExecuteNonQuery()

            ' odchyl is read from the chosen (possibly archived) folder, but kmen is always joined
            ' from the live subor folder. osc comes from kmen, not from odchyl, so an odchyl row
            ' with no matching kmen record gets a null osc.
            sSql = $"SELECT deleted() as del_zaznam, kmen.rodcislo as rodcislo, kmen.osc as osc,  druh, udaj_1, udaj_2, dochadz FROM {podSkutVFPPam}" & "\subor\odchyl left join subor\kmen on kmen.osc = odchyl.osc"
            adapter = New OleDbDataAdapter(sSql, connection)
            ' A new DataSet is put in the class field on every call and disposed after the
            ' connection closes.
            Me.ObneDorDSKmen = New DataSet

            adapter.Fill(ObneDorDSKmen, "odchyl")

            Dim dtt As DataTable = ObneDorDSKmen.Tables("odchyl")
            Dim intPocetZm As Integer = dtt.Rows.Count

            Using uow = New UnitOfWorkEcoSun(AplikaciaData)

                ' Code -1 announces the start and passes the total row count. That count includes
                ' rows flagged as deleted, while the later -3 counter counts only live rows.
                RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -1, dtt.Rows.Count)

                Dim vstupDatum As DateTime = Nothing

                Dim r As Integer = AplikaciaData.ROT.AppRok.Rok
                Dim mes As Integer = 0

                ' The month defaults to the application period, but the year always comes from the
                ' application year, including for archived imports.
                If lMesiacOdchylok = 0 Then
                    mes = AplikaciaData.ROT.Obdobie
                Else
                    mes = lMesiacOdchylok
                End If

                ' These are the first and last days of the month. For February 2024, vstupDatum is
                ' 2024-02-01 and AddMonths(1).AddDays(-1) gives 2024-02-29.
                vstupDatum = New Date(r, mes, 1)
                Dim lDatumDo As Date = vstupDatum.AddMonths(1).AddDays(-1)

                Dim PamOdchylkyZoznam As New List(Of tPamOdchylky)

                ' These are deviations created by an earlier import for this month. The criteria
                ' filter on Mesiac and ImportWinPAM only.
                Dim colPamOdchylky As XPCollectionSun = New XPCollectionSun(uow, GetType(tPamOdchylky), CriteriaOperator.Parse("Mesiac=? And ImportWinPAM=?", mes, True))
                Dim cntOdchylky As Integer = 0

                If Not colPamOdchylky Is Nothing Then
                    For Each odchylka As tPamOdchylky In colPamOdchylky
                        PamOdchylkyZoznam.Add(odchylka)
                    Next

                    ' The objects are copied into a list first, so deleting them does not change
                    ' the collection being enumerated. cntOdchylky is still 0 here, so every
                    ' progress event in this loop reports 0.
                    For Each odchylka As tPamOdchylky In PamOdchylkyZoznam
                        odchylka.Delete()

                        RaiseEvent Informuj("Mazanie pôvodných odchýlok", String.Empty, String.Empty, -3, cntOdchylky)

                    Next
                    ' The deletions are committed on their own. They stay committed even if an
                    ' exception later ends the import before the final commit.
                    uow.CommitChanges()

                End If

                Dim PamPrijNepritZoznam As New List(Of tPamNepritomnost)
                ' These are absences whose start date falls inside the month and which came from
                ' an earlier import. Absences that started in an earlier month are kept.
                Dim colPamPrijNeprit As XPCollectionSun = New XPCollectionSun(uow, GetType(tPamNepritomnost), CriteriaOperator.Parse("ImportWinPAM=? And (ObdobieOd>=? And ObdobieOd<=?)", True, vstupDatum, lDatumDo))

                If Not colPamPrijNeprit Is Nothing Then
                    For Each neprit As tPamNepritomnost In colPamPrijNeprit
                        PamPrijNepritZoznam.Add(neprit)
                    Next

                    For Each neprit As tPamNepritomnost In PamPrijNepritZoznam
                        If neprit.ObdobieOd >= vstupDatum Then
                            neprit.Delete()
                        End If

                    Next
                    ' The absence deletions are committed before any new data is built, in the
                    ' same way as the deviations above.
                    uow.CommitChanges()

                End If

                ' This local string has the same name as the event. It collects a message for each
                ' row, which is raised with code -4 after the Select.
                Dim Informuj As String = String.Empty
                Dim cnt As Integer = 0

                For Each row As DataRow In dtt.Rows

                    ' A true value means VFP marked the record deleted. Such rows produce nothing,
                    ' not even a progress event.
                    Dim del_zaznam As Boolean = CType(row("del_zaznam"), Boolean)

                    If del_zaznam Then
                    Else

                        ' This counts live rows, including those later skipped for a missing osc
                        ' or a missing employment record.
                        cntOdchylky = cntOdchylky + 1

                        ' Rows whose kmen-sourced osc fails DataSpolFun.MaHodnotu are skipped
                        ' without any progress event.
                        If (DataSpolFun.MaHodnotu(row("osc"))) Then

                            Dim ososcisloKmen As String = row("osc").ToString.Trim()
                            Dim druhPoloz As String = row("druh").ToString.Trim
                            ' The udaj values are converted from trimmed strings. A value that
                            ' cannot convert to Decimal throws, which ends the import after the
                            ' deletions are committed but before the new rows are committed.
                            Dim ud1 As Decimal = CType(row("udaj_1").ToString.Trim, Decimal)
                            Dim ud2 As Decimal = CType(row("udaj_2").ToString.Trim, Decimal)
                            Dim dochadzka As String = row("dochadz").ToString.Trim

                            Dim vstupOdchylka As tPamOdchylky = Nothing
                            ' The personal number is matched to an employment record by its Cislo.
                            ' If no record matches, the row gets only the progress event below.
                            Dim uowPAMPracPomer As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", ososcisloKmen))

                            If Not uowPAMPracPomer Is Nothing Then

                                Dim uowDefMzdPolozka As tDefiniciaMzdovaPolozka = Nothing
                                Dim uowDefNepritomnostPolozka As tPamNepritomnost = Nothing

                                ' The message is cleared before each row, so a message raised with
                                ' -4 belongs to that row alone.
                                Informuj = String.Empty

                                ' Most codes map to an absence kind and a display label passed to
                                ' GetLMzdovaPolozkaOdchylka. A code 1000 higher calls the same
                                ' kind and label with True as the last argument, for example 9 and
                                ' 1009, or 15 and 1015. Codes without such a pair always pass
                                ' False.
                                Select Case druhPoloz

                                    Case "9" 'Nároky na dovolenku
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Riadna_dovolenka, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Riadna dovolenka", Informuj, False)

                                    Case "1009" 'Nastúpené dovolenky
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Riadna_dovolenka, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Riadna dovolenka", Informuj, True)

                                    Case "10" 'Spl_dovolenky
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Pracovné_voľno_s_náhradou, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Zákonné voľno platené", Informuj, False)

                                    Case "1010"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Pracovné_voľno_s_náhradou, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Zákonné voľno platené", Informuj, True)

                                    Case "2" 'PN
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Nemoc, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Nemoc", Informuj, False)

                                    Case "3" 'Ošetrovné
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Ošetrovné, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Ošetrovné", Informuj, False)

                                    Case "514"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Ošetrovné14d, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Ošetrovné 14 dní", Informuj, False)

                                    Case "590"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Ošetrovné90d, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Ošetrovné 90 dní", Informuj, False)

                                    Case "73"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Ošetrovné, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Ošetrovné od 11 dňa", Informuj, False)

                                    Case "4" 'nepracovný_úraz
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Nepracovný_úraz, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Nepracovný úraz", Informuj, False)

                                    Case "5" 'Pracovný úraz
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Pracovný_úraz, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Pracovný úraz", Informuj, False)

                                    Case "6" 'Materské
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Materské, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Materské", Informuj, False)

                                    Case "16" 'ProcVolnoPlat_neuplatnit_hradene
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.PV_s_náhradou_nesledované, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "PV s náhradou nesledované", Informuj, False)

                                    Case "1016"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.PV_s_náhradou_nesledované, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "PV s náhradou nesledované", Informuj, True)

                                    Case "19" 'ProcVolnoZameskUzivUdaj1
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "PV odbory, zamestnanecká Rada", Informuj, False)

                                    Case "1019"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.PV_odbory_a_zamestnanecká_rada, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "PV odbory, zamestnanecká Rada", Informuj, True)

                                    Case "17" 'ProcVolnoZameskUzivUdaj2
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Pracovné voľno bez náhrady", Informuj, False)

                                    Case "1017"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Pracovné voľno bez náhrady", Informuj, True)

                                    Case "18" ' CestaUdaj1
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Sprevádzanie_člena_rodiny, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Sprevádzanie člena rodiny", Informuj, False)

                                    Case "1018"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Sprevádzanie_člena_rodiny, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Sprevádzanie člena rodiny", Informuj, True)

                                    Case "11" 'NahradneVoIna
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Náhradné_voľno, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Náhradné voľno", Informuj, False)

                                    Case "1011"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Náhradné_voľno, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Náhradné voľno", Informuj, True)

                                    Case "12" 'SkolskeVolnoZaplateneDni
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Školské_voľno, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Školské voľno", Informuj, False)

                                    Case "1012"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Školské_voľno, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Školské voľno", Informuj, True)

                                    Case "13" 'KlzaveVolno
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Kĺzavé_voľno, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Neplatené voľno", Informuj, False)

                                    Case "14" 'NeplatVolno
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Neplatené_voľno, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Neplatené voľno", Informuj, False)

                                    Case "1014"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Neplatené_voľno, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Neplatené voľno", Informuj, True)

                                    Case "15" 'Absencia
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Absencia, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Absencia", Informuj, False)

                                    Case "1015"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Absencia, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Absencia", Informuj, True)

                                    Case "1511"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Absencia bez krátenia dovolenky", Informuj, False)

                                    Case "1512"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Absencia krátenie dovolenky 2 dni", Informuj, False)

                                    Case "26" 'Skolenie
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Nariadené voľno 60% zamestnávateľom", Informuj, False)

                                    Case "1026"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Nariadené_voľno_60_percent_zamestnávateľom, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Nariadené voľno 60% zamestnávateľom", Informuj, True)

                                    Case "86"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Štrajk, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Štrajk", Informuj, False)

                                    Case "1086"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Štrajk, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Štrajk", Informuj, True)

                                    Case "211"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Náhradné_voľno_bez_náhrady, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Náhradné voľno bez náhrady", Informuj, False)

                                    Case "36"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Poveternostné_vplyvy, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Poveternostné vplyvy", Informuj, False)

                                    Case "1036"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Poveternostné_vplyvy, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Poveternostné vplyvy", Informuj, True)

                                    Case "61"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Výkon_funkcie, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Výkon funkcie", Informuj, False)

                                    Case "72"
                                        uowDefNepritomnostPolozka = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, r, mes, enumDruhNepritomnosti.Zánik_podporného_obdobia, ud1, ud2, uowPAMPracPomer, uowDefNepritomnostPolozka, "Zánik podporného obdobia", Informuj, False)

                                    ' Code 27 sets the end of the employment relationship to the
                                    ' day given in udaj_1. It always uses the application period's
                                    ' month, not mes. For example, year 2024, Obdobie 6 and udaj_1
                                    ' 15 give 2024-06-15. Convert.ToInt32 rounds half to even, so
                                    ' 14.5 becomes 14, and a day that does not exist in that month
                                    ' throws.
                                    Case "27"
                                        uowPAMPracPomer.Koniec = New Date(CType(AplikaciaData.ROT.AppRok.Rok, Integer), AplikaciaData.ROT.Obdobie, Convert.ToInt32(ud1), 0, 0, 0)

                                    ' Any other code is looked up as a payroll item definition by
                                    ' Kod. If no definition exists, the row is silently ignored.
                                    Case Else
                                        uowDefMzdPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", druhPoloz))

                                        If Not uowDefMzdPolozka Is Nothing Then
                                            ' The new deviation is tied to both the definition and
                                            ' the employment record, and it is stamped with this
                                            ' import's month and year.
                                            vstupOdchylka = New tPamOdchylky(uow)

                                            vstupOdchylka.Odchylka = uowDefMzdPolozka
                                            vstupOdchylka.PracPomer = uowPAMPracPomer

                                            vstupOdchylka.iMesiac = mes
                                            vstupOdchylka.iRok = r
                                            vstupOdchylka.Hodnota1 = ud1
                                            vstupOdchylka.Hodnota2 = ud2
                                            vstupOdchylka.GenerovanaProgramom = False
                                            ' Setting ImportWinPAM marks the row as imported, so
                                            ' the next import of this month deletes it again
                                            ' before re-importing.
                                            vstupOdchylka.ImportWinPAM = True

                                            ' ImportDochadzky is True whenever the source dochadz
                                            ' column has any non-blank text after trimming.
                                            If String.IsNullOrEmpty(dochadzka) Then
                                                vstupOdchylka.ImportDochadzky = False
                                            Else
                                                vstupOdchylka.ImportDochadzky = True
                                            End If

                                            ' Save only registers the object with the unit of
                                            ' work. Nothing reaches the store until the
                                            ' CommitChanges after the loop.
                                            vstupOdchylka.Save()
                                        End If

                                End Select

                                ' A non-empty message goes out with code -4 and is then cleared.
                                If Not String.IsNullOrEmpty(Informuj) Then
                                    RaiseEvent Informuj(Informuj, String.Empty, String.Empty, -4, 0)
                                    Informuj = String.Empty
                                End If

                            End If

                            ' Code -3 reports the running count of live rows after each row that
                            ' has an osc value, whether or not anything was created for it.
                            RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -3, cntOdchylky)

                        End If
                    End If
                Next
                ' This single commit writes every absence, deviation and end-date change from the
                ' loop. An exception inside the loop leaves all of them uncommitted.
                uow.CommitChanges()

                ' Code -2 signals that the import finished and was committed.
                RaiseEvent Informuj("Import Odchýlok - OK", String.Empty, String.Empty, -2, 0)

            End Using

        End Using ' OledbConnection

        ' The DataSet is disposed only on normal completion. The early exit at the missing-file
        ' check never creates it.
        ObneDorDSKmen.Dispose()

    End Sub
#End Region

End Class
