' Imports a user's time records from a Visual FoxPro table directory, read through the VFPOLEDB
' OLE DB provider, into XPO persistent objects, then derives per-day hour totals from them. Call
' nastavObdobie first, because every other public method filters on the month window Nowek to
' NowekKon that it sets. ImportCisPreruseni loads the cis_preruseni code table with its multiplier
' Nasobok, and ImportDochdata upserts the user's cis_dochdata rows as tDochZENRILIO. poparujData
' matches start rows to end rows in tDochPary and adds signed hours to the tDochDatumy day
' records, and PrepocitajPracu compares those day totals with tPraca entries. Progress goes to a
' BackgroundWorker when one is given and to the Informuj event, whose fourth argument is -1 to
' announce a run with its count, -3 for one item and -2 when the run ends.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Data.OleDb
Imports ObneDor.Fw.Data

Public Class ImportDochadzkaZenrilio
    Implements IDisposable

    ''' <summary>
    ''' Supplies the settings, the units of work and the current user to every method.
    ''' </summary>
    Private oAplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' DataSet filled by the last FoxPro read; ImportDochdata sets it back to Nothing when it
    ''' finishes.
    ''' </summary>
    Private ObneDorDS As DataSet
    Private ObneDorDSp As DataSet
    ''' <summary>
    ''' Adapter of the last FoxPro read; Dispose releases it only if it is still set at that point.
    ''' </summary>
    Private adapter As OleDbDataAdapter
    Private connection As OleDbConnection
    ''' <summary>
    ''' Directory given to VFPOLEDB as Data Source, so tables such as cis_dochdata and cis_preruseni
    ''' are opened by name inside it.
    ''' </summary>
    Private ZenrilioDochadzkaCesta As String
    Private ObneDorDat As Boolean
    Private Welbenex As Boolean


    Private LastImportDate As Date

    Public Delegate Sub InformujEventHandler(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal infoPOcet As Integer)
    Public Event Informuj As InformujEventHandler

    Private akyMesiac As eMesiac
    Private akyRok As Integer
    ''' <summary>
    ''' Nowek is the first day of the chosen month and NowekKon the first day of the next one;
    ''' queries use Datum &gt;= Nowek and Datum &lt;= NowekKon, so the next month's first day is
    ''' inside the window too.
    ''' </summary>
    Private Nowek As Date
    Private NowekKon As Date

    ''' <summary>
    ''' Returns False only when the worker has a pending cancellation, and callers then leave their
    ''' loop. With no worker it always returns True and akt is not advanced. The percentage is a
    ''' floating division rounded to an Integer, e.g. akt 2 of pocet 3 gives 66.67, reported as 67.
    ''' </summary>
    Private Function WorkerProgress(ByVal lworker As BackgroundWorker, ByVal pocet As Integer, ByRef akt As Integer) As Boolean
        If lworker IsNot Nothing Then
            If lworker.CancellationPending Then
                Return False
            End If
            akt += 1

            lworker.ReportProgress((akt / pocet) * 100, New Object() {akt, pocet})
        End If
        Return True
    End Function

    ''' <summary>
    ''' The eMesiac value is used directly as the month number, so it must lie in 1 to 12 or the
    ''' Date constructor throws.
    ''' </summary>
    Public Sub nastavObdobie(lakyMesiac As eMesiac, lakyRok As Integer)
        akyMesiac = lakyMesiac
        akyRok = lakyRok
        Nowek = New Date(akyRok, akyMesiac, 1)
        NowekKon = Nowek.AddMonths(1)
    End Sub

    ''' <summary>
    ''' Ensures a tDochDatumy row exists for the current user on every day of the window, so later
    ''' pairing and CRM steps have a day record to total into.
    ''' </summary>
    Private Sub VyrobDatumove()

        ' vyrob prazdne datumove zaznamy
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim tuzivatel As tUzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(uow)
            Dim rozdielDni As TimeSpan

            rozdielDni = NowekKon - Nowek
            Dim DenDatum As Date
            Dim ObnedorDatmovka As tDochDatumy
            DenDatum = Nowek

            ' TotalDays is a whole number because both bounds fall at midnight; for a 30-day month
            ' the loop runs 31 times, from Nowek up to and including NowekKon.
            For i = 0 To rozdielDni.TotalDays
                ObnedorDatmovka = uow.FindObject(Of tDochDatumy)(CriteriaOperator.Parse("UzivatelID = ? and   Datum= ?", tuzivatel, DenDatum))
                If ObnedorDatmovka Is Nothing Then
                    ObnedorDatmovka = New tDochDatumy(uow)
                    ObnedorDatmovka.Datum = DenDatum
                    ObnedorDatmovka.UzivatelID = tuzivatel
                    ' Each newly created day is committed at once instead of once after the loop.
                    uow.CommitChanges()
                End If
                DenDatum = DenDatum.AddDays(1)
            Next
        End Using

    End Sub

    ''' <summary>
    ''' Runs VyrobDatumove, then reads this user's cis_dochdata rows for the window and upserts them
    ''' as tDochZENRILIO. Start rows also get a tDochPary for their date and code.
    ''' </summary>
    Public Sub ImportDochdata(ByVal worker As BackgroundWorker,
                                ByVal e As DoWorkEventArgs,
                                ByVal lHladaneZ_r1 As String)


        VyrobDatumove()
        Dim lSubor As String
        lSubor = ZenrilioDochadzkaCesta
        ' Data Source is the directory, not a single file; the table is named in the SELECT.
        Dim connectionString = "Provider=VFPOLEDB.1;Data Source=" & lSubor
        Dim sprava As String = ""
        Dim cuow As New UnitOfWorkEcoSun(oAplikaciaData)

        ' Prepare Connection and DataAdapter
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim tuzivatel As tUzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(uow)
            Dim cuzivatel As tUzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(cuow)

            Dim lCisloKarty As String = tuzivatel.CisloKarty
            ' With an empty CisloKarty nothing is read, no Informuj event is raised and nothing is
            ' committed.
            If Not String.IsNullOrEmpty(lCisloKarty) Then
                Using lAcceessConnection As New OleDbConnection(connectionString)

                    'zjeban datum
                    Dim lDatum_r0 As String
                    Dim lDatum_r1 As String
                    ' The date bounds are written into the SQL as FoxPro Date(year,month,day)
                    ' calls; only the card number goes in as a parameter. NowekKon always has day
                    ' 1, so the upper bound is the next month's first day.
                    lDatum_r0 = "Date(" & Nowek.Year.ToString & "," & Nowek.Month.ToString & ",1)"
                    lDatum_r1 = "Date(" & NowekKon.Year.ToString & "," & NowekKon.Month.ToString & "," & NowekKon.Day.ToString & ")"

                    'koncovka a startovacie data 
                    lAcceessConnection.Open()
                    ' SET DELETED OFF lets the query return rows marked as deleted, and deleted()
                    ' then reports that mark in del_zaznam.
                    Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", lAcceessConnection)
                    command.ExecuteNonQuery()

                    Dim filterCommand As String = String.Empty
                    ' VAL(?) turns the trimmed card string into a number to compare with os_cislo.
                    ' recno() becomes the import key, read as recnak.
                    sprava = String.Format("SELECT deleted() as del_zaznam,recno() as recnak,platnost,zdroj,datum,cas,dat_poc,cas_poc,os_cislo,kod_prer,platnost FROM cis_dochdata where os_cislo=VAL(?) And datum>={0} AND datum<={1}", lDatum_r0, lDatum_r1)
                    adapter = New OleDbDataAdapter(sprava, lAcceessConnection)
                    ' OleDb binds parameters by position, so the name given here does not affect
                    ' the query.
                    adapter.SelectCommand.Parameters.AddWithValue("os_cislo", lCisloKarty.Trim)
                    ObneDorDS = New DataSet
                    adapter.Fill(ObneDorDS, "cis_dochdata")

                    Dim lDocha As DataRow
                    Dim lZaznamov As Integer
                    Dim tabulkaDochadzka As DataTable = ObneDorDS.Tables("cis_dochdata")

                    lZaznamov = tabulkaDochadzka.Rows.Count

                    Dim lAkt As Integer = 0
                    Dim ldc As Integer = 0

                    RaiseEvent Informuj("Importuje dochadzku", String.Empty, String.Empty, -1, tabulkaDochadzka.Rows.Count)

                    Dim lSunDochadzka As tDochZENRILIO

                    Dim lZmaz As Boolean
                    Dim lDocPlat As Boolean

                    Dim lDocRecno As String
                    Dim lDocPrer As String
                    Dim lZdroj As String

                    Dim lSD_Datum As Date
                    Dim lSD_Cas As String

                    Dim lSD_DatCas_poc As Date
                    Dim lSD_Cas_poc As String

                    Dim lSD_OsCislo As String
                    Dim lSD_Kod_prer As String
                    Dim DochadzkaxDatum As tDochDatumy = Nothing
                    Dim DochadzkaxPary As tDochPary = Nothing


                    ' A cancellation leaves the loop early, but the rows already handled are still
                    ' committed after it.
                    For Each lDocha In tabulkaDochadzka.Rows
                        If Not WorkerProgress(worker, lZaznamov, lAkt) Then
                            Exit For
                        End If
                        lZmaz = CBool(lDocha("del_zaznam"))
                        lDocPlat = CBool(lDocha("platnost"))

                        lDocRecno = lDocha("recnak").ToString.Trim
                        lZdroj = lDocha("zdroj").ToString.Trim
                        ' datum and dat_poc are parsed from their string form, so the result
                        ' depends on the current culture's date format.
                        lSD_Datum = Date.Parse(lDocha("datum").ToString.Trim)
                        lSD_Cas = lDocha("cas").ToString.Trim
                        lSD_DatCas_poc = Date.Parse(lDocha("dat_poc").ToString.Trim)
                        lSD_Cas_poc = lDocha("cas_poc").ToString.Trim
                        lSD_OsCislo = lDocha("os_cislo").ToString.Trim
                        lSD_Kod_prer = lDocha("kod_prer").ToString.Trim
                        ldc += 1
                        ' Rows whose record number reads as empty are skipped without being
                        ' counted in any event.
                        If Not String.IsNullOrEmpty(lDocRecno.Trim) Then
                            lSunDochadzka = Nothing
                            ' The lookup uses Recno alone, not the user, and an existing object
                            ' keeps its UzivatelID. Only a newly created one gets the current
                            ' user.
                            lSunDochadzka = uow.FindObject(Of tDochZENRILIO)(CriteriaOperator.Parse("Recno=?", lDocRecno))
                            If lSunDochadzka Is Nothing Then
                                lSunDochadzka = New tDochZENRILIO(uow)
                                lSunDochadzka.UzivatelID = tuzivatel
                            End If

                            lSunDochadzka.PocetMinut = CInt(lSD_Cas)
                            lSunDochadzka.Platnost = lDocPlat
                            lSunDochadzka.Zdroj = lZdroj
                            ' A row's code may match either end of a cis_preruseni entry.
                            ' Whichever end it equals decides Zaciatok below.
                            lSunDochadzka.Prerusenie = uow.FindObject(Of tDochCisPreruseni)(CriteriaOperator.Parse("Kod_Konca=? or Kod_Zacia=? ", lSD_Kod_prer, lSD_Kod_prer))
                            lSunDochadzka.Recno = lDocRecno
                            lSunDochadzka.KodPrerusenia = lSD_Kod_prer
                            ' When no entry matches the code, PopisPrerusenia and Zaciatok keep
                            ' whatever the object already had.
                            If lSunDochadzka.Prerusenie IsNot Nothing Then
                                If lSunDochadzka.KodPrerusenia = lSunDochadzka.Prerusenie.Kod_Zacia Then
                                    lSunDochadzka.PopisPrerusenia = lSunDochadzka.Prerusenie.Popis_Zacia
                                    lSunDochadzka.Zaciatok = True
                                ElseIf lSunDochadzka.KodPrerusenia = lSunDochadzka.Prerusenie.Kod_Konca Then
                                    lSunDochadzka.PopisPrerusenia = lSunDochadzka.Prerusenie.Popis_Konca
                                    lSunDochadzka.Zaciatok = False
                                End If
                            End If

                            ' Every imported row starts unmatched and unconsumed, so poparujData
                            ' can pair it afresh.
                            lSunDochadzka.Nacitane = False
                            lSunDochadzka.NemaParu = True
                            lSunDochadzka.Datum = New Date(lSD_Datum.Year, lSD_Datum.Month, lSD_Datum.Day)
                            ' cas holds minutes after midnight: a datum of some day with cas 450
                            ' gives DatumOd at 07:30 that day, while Datum keeps the date only.
                            lSunDochadzka.DatumOd = (New Date(lSD_Datum.Year, lSD_Datum.Month, lSD_Datum.Day)).AddMinutes(CInt(lSD_Cas))
                            lSunDochadzka.KodKarty = lSD_OsCislo

                            If lSunDochadzka.Zaciatok Then
                                ' The criteria use "or", so any pair with the same date or the
                                ' same code counts as existing, and no new pair is made.
                                DochadzkaxPary = uow.FindObject(Of tDochPary)(CriteriaOperator.Parse("Datum=? or KodPrerusenia=? ", lSunDochadzka.Datum, lSunDochadzka.KodPrerusenia))
                            End If

                            If lSunDochadzka.Zaciatok AndAlso DochadzkaxPary Is Nothing Then
                                DochadzkaxPary = New tDochPary(uow)
                                DochadzkaxPary.UzivatelID = tuzivatel
                                DochadzkaxPary.Datum = lSunDochadzka.Datum
                                DochadzkaxPary.KodPrerusenia = lSunDochadzka.KodPrerusenia
                            End If
                            lSunDochadzka.Save()
                            RaiseEvent Informuj(lSunDochadzka.Datum.ToString & " / " & lSunDochadzka.KodPrerusenia, String.Empty, String.Empty, -3, ldc)
                        End If
                    Next
                    RaiseEvent Informuj(String.Empty, String.Empty, String.Empty, -2, 0)

                    ' One commit covers all upserts from the loop.
                    uow.CommitChanges()
                End Using
            Else
            End If
        End Using

        ' Drops the references after the import, so a later Dispose has no adapter from this run
        ' to release.
        ObneDorDS = Nothing
        adapter = Nothing
        connection = Nothing
    End Sub

    ''' <summary>
    ''' Runs VyrobDatumove, then upserts every row of cis_preruseni that is not marked deleted as
    ''' tDochCisPreruseni, keyed by Cislo. It returns quietly when the DBF file is not in the
    ''' directory.
    ''' </summary>
    Public Sub ImportCisPreruseni(ByVal lworker As BackgroundWorker)


        VyrobDatumove()

        Dim lSubor As String
        lSubor = ZenrilioDochadzkaCesta 'cis_preruseni.DBF

        If Not My.Computer.FileSystem.FileExists(lSubor & "\cis_preruseni.DBF") Then
            Exit Sub
        End If

        Dim connectionString = "Provider=VFPOLEDB.1;Data Source=" & lSubor
        Dim sprava As String = ""

        ' Prepare Connection and DataAdapter
        Using lAcceessConnection As New OleDbConnection(connectionString)

            lAcceessConnection.Open()
            Dim command As OleDbCommand = New OleDbCommand("Set Deleted Off", lAcceessConnection)
            command.ExecuteNonQuery()

            Dim filterCommand As String = String.Empty
            ' Deleted rows are read only so the loop below can skip them by del_zaznam.
            sprava = "SELECT deleted() as del_zaznam,* FROM cis_preruseni "
            adapter = New OleDbDataAdapter(sprava, lAcceessConnection)
            ObneDorDS = New DataSet
            adapter.Fill(ObneDorDS, "cis_preruseni")

            Dim lPreruseni As DataRow
            Dim lZaznamov As Integer
            Dim tabulkaPreruseni As DataTable = ObneDorDS.Tables("cis_preruseni")

            lZaznamov = tabulkaPreruseni.Rows.Count


            Dim lObneDorPreruseni As tDochCisPreruseni

            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)

                Dim lAkt As Integer = 0

                Dim lKod_Kon As String
                Dim lTxt_Kon As String
                Dim lKod_Zac As String
                Dim lTxt_Zac As String
                Dim lNazov As String
                Dim lNazov_Skr As String
                Dim lCislo As String
                Dim lZmaz As Boolean
                For Each lPreruseni In tabulkaPreruseni.Rows
                    If Not WorkerProgress(lworker, lZaznamov, lAkt) Then
                        Exit For
                    End If
                    lZmaz = CBool(lPreruseni("del_zaznam"))
                    If lZmaz Then Continue For
                    lKod_Kon = lPreruseni("kod_kon").ToString.Trim
                    lTxt_Kon = lPreruseni("text_kon").ToString.Trim
                    lKod_Zac = lPreruseni("kod_zac").ToString.Trim
                    lTxt_Zac = lPreruseni("text_zac").ToString.Trim
                    lNazov = lPreruseni("Nazov").ToString.Trim
                    lNazov_Skr = lPreruseni("Nazov_Skr").ToString.Trim
                    lCislo = lPreruseni("Cislo").ToString.Trim


                    ' Rows with an empty Cislo are ignored; existing entries are overwritten field
                    ' by field.
                    If Not String.IsNullOrEmpty(lCislo.Trim) Then
                        lObneDorPreruseni = Nothing
                        lObneDorPreruseni = uow.FindObject(Of tDochCisPreruseni)(CriteriaOperator.Parse("Cislo=?", lCislo))
                        If lObneDorPreruseni Is Nothing Then
                            lObneDorPreruseni = New tDochCisPreruseni(uow)
                        Else

                        End If

                        lObneDorPreruseni.Nazov = lNazov
                        lObneDorPreruseni.NazovSkr = lNazov_Skr
                        lObneDorPreruseni.Kod_Konca = lKod_Kon
                        lObneDorPreruseni.Popis_Konca = lTxt_Kon
                        lObneDorPreruseni.Kod_Zacia = lKod_Zac
                        lObneDorPreruseni.Popis_Zacia = lTxt_Zac

                        lObneDorPreruseni.Cislo = lCislo


                        ' Nasobok is what poparujData multiplies a pair's hours by: start codes
                        ' 10, 16, 18 and 22 subtract, 100 adds, and every other code adds nothing
                        ' to the day total.
                        If lObneDorPreruseni.Kod_Zacia.Equals("10") Or lObneDorPreruseni.Kod_Zacia.Equals("16") Or lObneDorPreruseni.Kod_Zacia.Equals("18") Or lObneDorPreruseni.Kod_Zacia.Equals("22") Then
                            lObneDorPreruseni.Nasobok = -1
                        ElseIf lObneDorPreruseni.Kod_Zacia.Equals("100") Then
                            lObneDorPreruseni.Nasobok = +1
                        Else
                            lObneDorPreruseni.Nasobok = 0
                        End If

                        lObneDorPreruseni.Save()

                    End If

                Next
                ' Commits once, also after a cancellation, keeping the rows done so far.
                uow.CommitChanges()
            End Using

        End Using
    End Sub

    ''' <summary>
    ''' Reads the FoxPro directory path once, so later changes to the setting are not seen by this
    ''' instance.
    ''' </summary>
    Public Sub New(AplikaciaData As AplikaciaDataEcosun)
        oAplikaciaData = AplikaciaData
        ZenrilioDochadzkaCesta = oAplikaciaData.Nastavenia.Global.ZenrilioAdresar
    End Sub

    Private disposedValue As Boolean
    ''' <summary>
    ''' Standard dispose pattern. The only resource it releases is the adapter field, and only on an
    ''' explicit Dispose call.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If adapter IsNot Nothing Then
                    adapter.Dispose()
                End If
            End If

        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Rebuilds this month's pairs and day hour totals for the current user from the valid
    ''' tDochZENRILIO rows. Run ImportDochdata first: end rows consumed here keep Nacitane = True
    ''' until an import resets it.
    ''' </summary>
    Public Sub poparujData()
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim tuzivatel As tUzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(uow)


            ' Four collections over the same window: valid start rows, valid end rows, existing
            ' pairs and day records.
            Dim critDocha As CriteriaOperator = CriteriaOperator.Parse("UzivatelID = ? and   Datum>= ? and  Datum<= ? and Zaciatok = ? and Platnost = ? ", tuzivatel, Nowek, NowekKon, True, True)
            Dim DochaxZaciatok As XPCollection = New XPCollection(uow, GetType(tDochZENRILIO), critDocha)

            Dim DochaxKoniec_critDocha As CriteriaOperator = CriteriaOperator.Parse("UzivatelID = ? and   Datum>= ? and  Datum<= ? and Zaciatok = ? and Platnost = ?", tuzivatel, Nowek, NowekKon, False, True)
            Dim DochaxKoniec As XPCollection = New XPCollection(uow, GetType(tDochZENRILIO), DochaxKoniec_critDocha)

            Dim ParoveDocha_critDocha As CriteriaOperator = CriteriaOperator.Parse("UzivatelID = ? and   Datum>= ? and  Datum<= ?  ", tuzivatel, Nowek, NowekKon)
            Dim ParoveDocha As XPCollection = New XPCollection(uow, GetType(tDochPary), ParoveDocha_critDocha)

            Dim DatumoveDocha_critDocha As CriteriaOperator = CriteriaOperator.Parse("UzivatelID = ? and   Datum>= ? and  Datum<= ?  ", tuzivatel, Nowek, NowekKon)
            Dim DatumoveDocha As XPCollection = New XPCollection(uow, GetType(tDochDatumy), DatumoveDocha_critDocha)

            ' Day totals and error flags are cleared so the hours can be summed again from zero.
            For Each Datdocha As tDochDatumy In DatumoveDocha
                Datdocha.PocetHodin = 0
                Datdocha.Chyba = False
            Next

            ' Zapisane = 0 marks every existing pair as free again for dajVolnyPar.
            For Each Parocha As tDochPary In ParoveDocha
                Parocha.Zapisane = 0
                Parocha.PocetMinut = 0
                Parocha.PocetHodin = 0
                Parocha.Nasobok = 0
            Next

            Dim lX As tDochPary = Nothing
            Dim lDatocha As tDochDatumy = Nothing


            RaiseEvent Informuj("Parujem dochadzku", String.Empty, String.Empty, -1, DochaxZaciatok.Count)

            Dim lPoradie As Integer = 0

            For Each lDocha As tDochZENRILIO In DochaxZaciatok

                lPoradie += 1
                ' Only rows whose own code is their entry's start code are paired; the row must
                ' have a Prerusenie or this line throws.
                If lDocha.KodPrerusenia = lDocha.Prerusenie.Kod_Zacia Then
                    lX = dajVolnyPar(lDocha, ParoveDocha)

                    If lX IsNot Nothing Then
                        ' Zapisane 1 means the pair has a start only; it becomes 2 once an end is
                        ' attached.
                        lX.Zapisane = 1
                        lX.KodPrerusenia = lDocha.Prerusenie.Kod_Zacia

                        lX.OdDocha = lDocha

                        lX.UzivatelID = tuzivatel
                        lX.Datum = lDocha.Datum
                        ' Chybne stays 1 unless a matching end is found below.
                        lX.Chybne = 1
                        lDatocha = dajDatumovu(lDocha, DatumoveDocha)
                        lX.DochDatumy = lDatocha

                        Dim lNasiel As Boolean = False
                        lX.Nasobok = 0

                        ' Takes the first unconsumed end row on the same date with the entry's end
                        ' code. Marking it Nacitane stops the same end from closing a second
                        ' start.
                        For Each lkoniecdocha As tDochZENRILIO In DochaxKoniec
                            If Not lkoniecdocha.Nacitane Then
                                If lkoniecdocha.Datum = lDocha.Datum And
                                lkoniecdocha.KodPrerusenia = lDocha.Prerusenie.Kod_Konca Then
                                    lX.Zapisane = 2
                                    lkoniecdocha.Nacitane = True
                                    lDocha.NemaParu = False
                                    lkoniecdocha.NemaParu = False
                                    lX.Nasobok = lDocha.Prerusenie.Nasobok
                                    lX.DoDocha = lkoniecdocha
                                    lX.KodPreruseniaKon = lkoniecdocha.KodPrerusenia
                                    lX.Chybne = 0
                                    ' Example: start at 07:30 and end at 12:15 give 285 minutes
                                    ' and 4.75 hours.
                                    Dim lrozdiel As TimeSpan = lkoniecdocha.DatumOd - lDocha.DatumOd
                                    lX.PocetMinut = CInt(lrozdiel.TotalMinutes)
                                    lX.PocetHodin = Math.Round(lrozdiel.TotalHours, 2, MidpointRounding.AwayFromZero)
                                    lNasiel = True

                                    If lDatocha IsNot Nothing Then
                                        ' Hours are added with their sign: 4.75 hours with Nasobok
                                        ' -1 lowers the day's PocetHodin by 4.75, and with Nasobok
                                        ' 0 they leave it unchanged.
                                        lDatocha.PocetHodin = lDatocha.PocetHodin + (lX.PocetHodin * lX.Nasobok)
                                    End If
                                    Exit For
                                End If
                            End If
                        Next

                        ' A start with no matching end flags its day as Chyba.
                        If lDatocha IsNot Nothing And lNasiel = False Then lDatocha.Chyba = True
                    End If
                End If
                RaiseEvent Informuj(lDocha.Datum.ToString & " / " & lDocha.KodPrerusenia, String.Empty, String.Empty, -3, lPoradie)
            Next

            RaiseEvent Informuj(String.Empty, String.Empty, String.Empty, -2, 0)
            uow.CommitChanges()
        End Using
    End Sub
    Private Sub DajKoncoveSiroty(ByVal KocoveDochadzky As XPCollection, ByVal DatumoveDocha As XPCollection, ByVal ParoveDocha As XPCollection, ByVal impuow As UnitOfWorkEcoSun)

        Dim lX As tDochPary = Nothing
        Dim lDatocha As tDochDatumy = Nothing

        For Each lKoncovaDoc As tDochZENRILIO In KocoveDochadzky
            If lKoncovaDoc.Nacitane Then Continue For

            lX = dajVolnyPar(lKoncovaDoc, ParoveDocha)
            lDatocha = dajDatumovu(lKoncovaDoc, DatumoveDocha)

            lX.Zapisane = 2
            lKoncovaDoc.Nacitane = True
            lKoncovaDoc.NemaParu = 1
            lX.Nasobok = lKoncovaDoc.Prerusenie.Nasobok
            lX.DoDocha = lKoncovaDoc

            lX.KodPreruseniaKon = lKoncovaDoc.KodPrerusenia
            lX.Chybne = 1


        Next

    End Sub


    ''' <summary>
    ''' For each day record of the window, compares the attendance hours with the summed tPraca
    ''' hours of the tOsoba linked to the current user. It also sets the overtime above 8 hours.
    ''' When no tOsoba is found, no day changes and only the closing event is raised.
    ''' </summary>
    Public Sub PrepocitajPracu()

        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim tuzivatel As tUzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(uow)

            Dim DatumoveDocha_critDocha As CriteriaOperator = CriteriaOperator.Parse("UzivatelID = ? and   Datum>= ? and  Datum<= ?  ", tuzivatel, Nowek, NowekKon)
            Dim DatumoveDocha As XPCollection = New XPCollection(uow, GetType(tDochDatumy), DatumoveDocha_critDocha)


            Dim lOsoba As tOsoba
            lOsoba = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("LoginUzivatel = ? ", tuzivatel))
            If lOsoba IsNot Nothing Then
                ' Only work entries that begin and end inside the window are loaded.
                Dim Praca_critDocha As CriteriaOperator = CriteriaOperator.Parse("Vykonal = ? and   DatumZaciatok>= ? and  DatumKoniec<= ?  ", lOsoba, Nowek, NowekKon)
                Dim Pracaxx As XPCollection = New XPCollection(uow, GetType(tPraca), Praca_critDocha)

                Dim lPraca As Double

                Dim lPoradie As Integer = 0

                RaiseEvent Informuj("Parujem pracu z CRM v dochadzke", String.Empty, String.Empty, -1, DatumoveDocha.Count)

                For Each lDach As tDochDatumy In DatumoveDocha

                    lPoradie += 1
                    RaiseEvent Informuj(lDach.Datum.ToString, String.Empty, String.Empty, -3, lPoradie)
                    lPraca = PoratajPracu(lDach, Pracaxx)
                    lDach.PocetHodinCrm = Math.Round(lPraca, 2, MidpointRounding.AwayFromZero)

                    ' Example: PocetHodin 9.5 and CRM hours 7.25 give ChybaHodinCrm 2.25.
                    lDach.ChybaHodinCrm = Math.Round(lDach.PocetHodin - lDach.PocetHodinCrm, 2, MidpointRounding.AwayFromZero)

                    ' A weekday with no attendance hours gets a fixed difference of 8; on Saturday
                    ' or Sunday the value from the subtraction above stays.
                    If lDach.PocetHodin = 0 Then
                        If lDach.Datum.DayOfWeek = DayOfWeek.Sunday Or lDach.Datum.DayOfWeek = DayOfWeek.Saturday Then
                        Else


                            lDach.ChybaHodinCrm = 8

                        End If

                    End If
                    ' Overtime is the hours above 8, never negative: 9.5 gives 1.5, and 7 gives 0.
                    Dim lPraca_nadcas As Double = Math.Round(lDach.PocetHodin - 8, 2, MidpointRounding.AwayFromZero)
                    If lPraca_nadcas > 0 Then lDach.PracaNadcas = lPraca_nadcas Else lDach.PracaNadcas = 0
                Next

            End If

            uow.CommitChanges()
            ' Here the closing event is raised after the commit, unlike the other methods.
            RaiseEvent Informuj(String.Empty, String.Empty, String.Empty, -2, 0)
        End Using


    End Sub

    ''' <summary>
    ''' Sums the hours of every work entry that starts on the given day's calendar date. An entry
    ''' that runs past midnight counts wholly toward its start day.
    ''' </summary>
    Private Function PoratajPracu(DochPary As tDochDatumy, PracaColl As XPCollection) As Double
        PoratajPracu = 0

        Dim lrozdiel As TimeSpan
        For Each lPraca As tPraca In PracaColl
            If lPraca.DatumZaciatok.Year = DochPary.Datum.Year And
                lPraca.DatumZaciatok.Month = DochPary.Datum.Month And
                lPraca.DatumZaciatok.Day = DochPary.Datum.Day Then
                lrozdiel = lPraca.DatumKoniec - lPraca.DatumZaciatok
                PoratajPracu += lrozdiel.TotalHours
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns the first day record whose Datum equals the row's date, or Nothing when none is in
    ''' the collection. Equality works because imported rows keep the date only.
    ''' </summary>
    Private Function dajDatumovu(ByVal DochPary As tDochZENRILIO, ByVal DatumoveDocha As XPCollection) As tDochDatumy
        dajDatumovu = Nothing

        For Each Datdoca As tDochDatumy In DatumoveDocha
            If Datdoca.Datum = DochPary.Datum Then
                dajDatumovu = Datdoca
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns the first free pair (Zapisane 0) with the same date and code as the given row. If
    ''' none exists, it creates one in the row's session, so the caller always receives a pair.
    ''' </summary>
    Private Function dajVolnyPar(ByVal DochadzkaxZac As tDochZENRILIO, ByVal ParoveDocha As XPCollection) As tDochPary

        dajVolnyPar = Nothing

        For Each docha As tDochPary In ParoveDocha
            If docha.Zapisane = 0 Then
                If docha.Datum = DochadzkaxZac.Datum And
                    docha.KodPrerusenia = DochadzkaxZac.KodPrerusenia Then
                    dajVolnyPar = docha
                    Exit Function
                End If
            End If
        Next
        ' A new pair is not added to the collection, so a later search through the same collection
        ' will not find it.
        If dajVolnyPar Is Nothing Then
            dajVolnyPar = New tDochPary(DochadzkaxZac.Session)
            dajVolnyPar.UzivatelID = DochadzkaxZac.UzivatelID
            dajVolnyPar.Datum = DochadzkaxZac.Datum
            dajVolnyPar.KodPrerusenia = DochadzkaxZac.KodPrerusenia
        End If
    End Function


End Class
