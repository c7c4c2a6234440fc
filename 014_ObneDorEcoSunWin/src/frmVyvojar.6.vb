' Provides three developer tools on this form. The first copies each main card's CenaPriem03 into
' CenaPriem00 of its variant cards in warehouse "07", logging progress to a file. The second
' builds a CenyNaKarte2 object and initialises its lists. The third wipes accounting data: it
' empties whole older years and clears a fixed list of year-suffixed tables in the current year.
' Option Compare Text makes the `<>` string comparison used to tell old years from the current one
' case-insensitive.
Option Compare Text

Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.Xml.Serialization
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports System.IO
Imports DevExpress.Map.Kml.Model
Imports FinstatApi
Imports DevExpress.XtraRichEdit.Layout
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Xapi

Partial Public Class frmVyvojar
    Inherits bXtraFormEcoSun
    Implements iFiscalEcoSunForm

    ''' <summary>
    ''' Copies purchase prices from main cards to their variants in one unit of work, so every edit
    ''' stays pending until a commit. Commits happen at 3000-card checkpoints when the user asks for
    ''' them, and once at the end. Log text is buffered in a StringWriter and written to
    ''' doplnanie_priemernych_cien_variantom.log in the log directory.
    ''' </summary>
    Private Sub btnBazCenyPriemVariantov_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBazCenyPriemVariantov.Click
        ' The run needs the Baz flag on the shared app data; without it the user sees a message
        ' and nothing is read or changed.
        If Not ADE.SpolocneAppDataEcoSun.Baz Then
            Info.Zakaz("chyba dat")
            Return
        End If
        Using vUow As New UnitOfWorkEcoSun(ADE)
            Dim vString As New StringWriter
            vString.WriteLine("-------------------------------------------")
            vString.WriteLine($"---START {Now}")

            Dim vCommitPriebezne As Boolean = Info.Yn("Ukladať upravené ceny priebežne?")
            vString.WriteLine($"Ukladať upravené ceny priebežne?={vCommitPriebezne}")

            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Main cards are those in warehouse "07" whose catalog number has no underscore. The
            ' query is deferred, so Count runs it once for the total and the For Each below runs
            ' it again to enumerate.
            Dim vVsetkyKarty = From k As tKarta In New XPQuery(Of tKarta)(vUow) Where k.Sklad.Cislo = "07" AndAlso Not k.Katalog.Cislo.Contains("_")
            Dim vPocetKariet As Integer = vVsetkyKarty.Count
            vString.WriteLine($"najdenych {vPocetKariet} hlavnych kariet")
            Cursor.Current = System.Windows.Forms.Cursors.Default

            ' vKoncitJeSpokojny starts True, so a run that is not interrupted always reaches the
            ' final commit. It turns False only if the user cancels and then declines to save.
            Dim vProblemoveKartyNajdene As Boolean = False
            Dim vKoncitJeSpokojny As Boolean = True
            AplikaciaWin.ProgressBarInit("Dopĺňanie cien", vPocetKariet)
            Dim vPoradie As Integer = 1
            For Each vLensKarta In vVsetkyKarty
                ' A variant is found by the main catalog number prefixed with an underscore; for
                ' main number "123" the search key is "_123".
                Dim vHladanyKod = $"_{vLensKarta.Katalog.Cislo}"
                Dim vStav = $"{vPocetKariet}/{vPoradie}  {vLensKarta.Katalog.CisloNazov}"
                vString.WriteLine(vStav)
                ' A True result from ProgressBarUpdate stops the loop. The user is then asked
                ' whether the work done so far should still be committed.
                If AplikaciaWin.ProgressBarUpdate(vStav, vPoradie) Then
                    vKoncitJeSpokojny = Info.Yn("uložiť doteraz spracované?")
                    Exit For
                End If

                Dim vVariantyPodlaHladacieho = From k As tKarta In New XPQuery(Of tKarta)(vUow) Where k.Sklad.Cislo = "07" AndAlso k.Katalog.Cislo.Contains(vHladanyKod)
                For Each vKarta In vVariantyPodlaHladacieho
                    ' A valid variant code has exactly two characters before the underscore, as in
                    ' "AB_123" (index 2). A match like "ABC_123" (index 3) is only logged as a
                    ' problem and left unchanged.
                    If vKarta.Katalog.Cislo.IndexOf("_") <> 2 Then
                        vString.WriteLine($"---PROBLEMOVA: {vKarta.Katalog.CisloNazov} zo skladu {vKarta.Sklad.Cislo}")
                        vProblemoveKartyNajdene = True
                        Continue For
                    End If
                    ' Substring(0, 2) is safe here because the check above guarantees an
                    ' underscore at index 2. The line logs the variant's old CenaPriem00 next to
                    ' the main card's CenaPriem03 that replaces it.
                    Dim vStav2 As String = $"{vPocetKariet}/{vPoradie}/{vKarta.Katalog.Cislo.Substring(0, 2)}  {vLensKarta.Katalog.CisloNazov}:  {vKarta.Katalog.CenaPriem00} -> {vLensKarta.Katalog.CenaPriem03}"
                    vString.WriteLine(vStav2)
                    If AplikaciaWin.ProgressBarUpdate(vStav2, vPoradie) Then
                        vKoncitJeSpokojny = Info.Yn("uložiť doteraz spracované?")
                        Exit For
                    End If

                    ' The change is only tracked by the unit of work and reaches the database at
                    ' the next CommitChanges.
                    vKarta.Katalog.CenaPriem00 = vLensKarta.Katalog.CenaPriem03
                Next

                ' With periodic saving on, every 3000th main card (vPoradie 3000, 6000, …) commits
                ' all pending edits. Changes committed here stay saved even if the user later
                ' declines the final save.
                If vCommitPriebezne AndAlso vPoradie Mod 3000 = 0 Then
                    AplikaciaWin.ProgressBarUpdate("Ukladám...", vPoradie)
                    vUow.CommitChanges()
                    vString.WriteLine($"---PRIEBEZNE ULOZENIE")
                    ' The buffered log is written out, and then the writer is replaced. Each later
                    ' write therefore carries only the lines gathered since this checkpoint.
                    Subory.StrToFile(vString.ToString(), IO.Path.Combine(AplikaciaDataEcoSun.Cesty.LogDir, "doplnanie_priemernych_cien_variantom.log"), True, "")
                    vString.Dispose()
                    vString = Nothing
                    vString = New StringWriter
                End If

                vPoradie += 1
            Next
            AplikaciaWin.ProgressBarClose()

            ' This is the only commit when periodic saving is off. If it is skipped, edits since
            ' the last checkpoint are discarded when the unit of work is disposed.
            If vKoncitJeSpokojny Then
                ' The progress bar is initialised to 10 and set to 9 so it shows as nearly full
                ' while the commit runs.
                AplikaciaWin.ProgressBarInit("Ukladám dáta...", 10)
                AplikaciaWin.ProgressBarUpdate("", 9)
                vUow.CommitChanges()
                AplikaciaWin.ProgressBarClose()
            End If
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            vString.WriteLine($"---KONIEC {Now}")
            vString.WriteLine(vbCrLf & vbCrLf & vbCrLf & vbCrLf)
            ' The final write holds only the lines gathered since the last checkpoint, or the
            ' whole log if no checkpoint was reached.
            Subory.StrToFile(vString.ToString(), IO.Path.Combine(AplikaciaDataEcoSun.Cesty.LogDir, "doplnanie_priemernych_cien_variantom.log"), True, "")
            Cursor.Current = System.Windows.Forms.Cursors.Default
            If vProblemoveKartyNajdene Then
                Info.Vystraha("Pozor - počas spracovania boli nájdené problémové karty (v logoch prefix ""---PROBLEMOVA:"")")
            End If
            Info.Oznam($"Hotovo. {vbCrLf}logy: {IO.Path.Combine(AplikaciaDataEcoSun.Cesty.LogDir, "doplnanie_priemernych_cien_variantom.log")}")
        End Using

    End Sub


    ''' <summary>
    ''' Only builds a CenyNaKarte2 instance and calls InicializaciaZoznamov with the application
    ''' data; the object is not kept afterwards.
    ''' </summary>
    Private Sub btnCenyNaKarte2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCenyNaKarte2.Click
        Dim vCenyNaKarte2 As New CenyNaKarte2

        vCenyNaKarte2.InicializaciaZoznamov(AplikaciaDataEcoSun)
    End Sub

    Private Sub BSimpleButtonVycistenieDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonVycistenieDB.Click
        ' The confirmation dialog is the only guard before the irreversible deletes in
        ' VycistenieDB.
        If Not Info.Yn("Budú úplne vyčistené všetky staré roky, v aktuálnom zostanú len karty!", "Pokračovať?") Then Exit Sub
        VycistenieDB()
        Info.Oznam("Čistenie databázy ukončené.")
    End Sub

    ''' <summary>
    ''' "Current year" means the calendar year of the machine clock, not a year chosen in the
    ''' application. Each year that is not current is emptied through VycistenieDB_Rok. The current
    ''' year keeps only the tables left out of the explicit list below.
    ''' </summary>
    Private Sub VycistenieDB()
        Dim vAktualnyRok = Now.Year
        Dim vZoznamRokov = (From r In New XPQuery(Of tUctovnyRok)(New UnitOfWorkEcoSun(AplikaciaDataEcoSun)) Select Nazov = r.Nazov).OrderBy(Function(Nazov) Nazov).ToList
        ' Year names are compared as text with the current year's string, case-insensitively under
        ' Option Compare Text. Old years are then handled in ascending text order.
        Dim vZoznamStaryhRokov = (From zoz In vZoznamRokov Where zoz <> vAktualnyRok.ToString()).OrderBy(Function(r) r).ToList

        For Each vRok In vZoznamStaryhRokov
            ' Each old year gets its own unit of work, opened by year name and disposed after its
            ' cleanup. VypniConstraint and ZapniConstraint bracket the deletes on that same unit
            ' of work.
            Using vPouzitUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaDataEcoSun, vRok, eAplikaciaTyp.Sun, "1")
                SqlDataHelper.VypniConstraint(vPouzitUow)
                VycistenieDB_Rok(vPouzitUow)
                SqlDataHelper.ZapniConstraint(vPouzitUow)
            End Using
        Next

        ' The current year is opened by its number. VycistenieDB_Tabulka adds that number as a
        ' suffix to each table name below.
        Using vUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaDataEcoSun, vAktualnyRok, eAplikaciaTyp.Sun, "1")
            SqlDataHelper.VypniConstraint(vUow)

            VycistenieDB_Tabulka(vUow, "tAgendaPenaznyDennik", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tAstVykonPracovnika", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBanka", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBankovyDoklad", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBankovyDokladPol", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBjPlanVydajaMaterialov", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBjPlanVyroby", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBjRozpis", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBjScan", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBjVysledokVyroby", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tBjZmena", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDanovePriznanieVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDanovePriznanieVykazJU", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDennaUzavierka", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDennik", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDennikDoklad", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDennikDokladSablona", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDennikSablona", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDepartment", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDepartmentSkupina", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDmvVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDmvVykazDetail", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDmvVyuzitieVozidla", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDochadzka", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDochadzkaMesiac", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDochadzkaSumar", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDokladCPCD", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDokladFS", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDokladInventura", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDokladOPF", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDokladOPF2FS", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDokladPDF", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDph", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDphKvXml", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDphNedanova", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDphPlneniePreTyp", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDphUzavretyVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDphVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDphVykazDetail", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tDphVykazRiadok", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tEswGeneratorUP", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tFifoPohyb", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tHlavnaKniha", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tKontrolnyVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tKontrolnyVykazDetail", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tKontrolnyVykazRiadok", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tON", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tOssVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tOssVykazRiadok", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamDefinicieZauctovania", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamDefinicieZauctovaniaPar", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamDochadzka", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamDochVyhodnotenie", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamFinPrispevokStrava", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamMesacnyPrehlad", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamMzdyVypocetPolozky", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamNemocVypocet", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamOdchylky", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamRodinaVypocet", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPamUctovnaDavka", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tParagon", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tParagonPol", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPenaznyDennik", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPenaznyDennikDoklad", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPenaznyDennikRozuctovanie", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPlatba", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPohybCleneniePenaznyDennik", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPokladna", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPokladnicnyDoklad", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPokladnicnyDokladPol", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolCPCD", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolFifo", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolFS", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolFsSarza", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolFsSkladovaPozicia", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolInv", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolOPF", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPolPDF", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPredkontaciaHB", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPredkontaciaJU", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPredkontaciaOasis", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tPredkontaciaPU", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tRP", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tRpPolozka", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tSmennost", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tSuhrnnyVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tSuhrnnyVykazRiadok", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tUctZavDetail", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tUctZavRiadok", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tUctZavVykaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tUkolovyListok", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVykazZdravotnaPoistovna", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVykazZdravotnaPoistovnaDividendy", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVykazZdravotnaPoistovnaPriloha", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVykazZdravotnaPoistovnaPrilohaDividendy", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVykonovaNorma", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVyrobnaOperacia", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVyrobnyPrikaz", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tVyrobnyPrikazPol", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tZasuvka", vAktualnyRok)
            VycistenieDB_Tabulka(vUow, "tZmena", vAktualnyRok)

            SqlDataHelper.ZapniConstraint(vUow)
        End Using

    End Sub

    ''' <summary>
    ''' Deletes every row of each matching table type in the year bound to pUow. It then deletes
    ''' that year's tUctovnyRok record and commits.
    ''' </summary>
    Private Sub VycistenieDB_Rok(ByVal pUow As UnitOfWorkEcoSun)
        ' Only tables whose Aplikacia contains Fenrevel, Pu, Shop or JU are candidates for deletion.
        Dim vZoznam As New XPCollectionSun(Of tZoznamTabuliek)(pUow, CriteriaOperator.Parse($"{NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ?", "%Fenrevel%", "%Pu%", "%Shop%", "%JU%"))
        For Each vZoz In vZoznam
            ' Tables marked eZachovat.Eco are kept in every old year.
            If vZoz.ZachovatPriCisteni = eZachovat.Eco Then
                Continue For
            End If
            ' Entries whose table type cannot be resolved are skipped rather than deleted.
            Dim vTyp = vZoz.DajTypTabulky()
            If vTyp Is Nothing Then
                Continue For
            End If
            SpolFun.DebugPrint(vTyp.ToString + $" ({pUow.AplikaciaDataEcoSun.ROT.AppRok.Rok})")
            SqlDataHelper.DeleteAll(vTyp, pUow)
        Next
        ' The year record is removed after the table data. If the year has no tUctovnyRok record,
        ' no commit happens here.
        Dim vUctRok As tUctovnyRok = pUow.AplikaciaDataEcoSun.UctovnyRok(pUow)
        If vUctRok IsNot Nothing Then
            vUctRok.Delete()
            pUow.CommitChanges()
        End If
    End Sub
    ''' <summary>
    ''' Builds and runs a raw DELETE with no WHERE clause against one physical table. With pRok = 0
    ''' the name is used as given, for example "DELETE FROM tBanka". With a year Y it becomes
    ''' "DELETE FROM tBanka_Y".
    ''' </summary>
    Private Sub VycistenieDB_Tabulka(ByVal pUow As UnitOfWorkEcoSun, ByVal pTabulka As String, Optional pRok As Integer = 0)
        Dim vSplnetabulka = pTabulka & If(pRok <> 0, $"_{pRok}", String.Empty)
        Dim vSQL As String = $"DELETE FROM {vSplnetabulka}"
        SpolFun.DebugPrint(vSQL)
        pUow.ExecuteNonQuery(vSQL)
    End Sub

End Class
