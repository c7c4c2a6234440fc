' Binds lookups that pick the defaults for automatic eFaktúra import, saves the chosen values to
' NastaveniaOasisGlobal, and registers Windows scheduled tasks. Each task reruns this executable
' under SYSTEM with a command switch and a -dp argument naming the current data environment.
' InicializujLookupyAutomatickehoImportu fills the four lookups from a UnitOfWork kept in
' LookupUow, and the Disposed handler releases it together with the SchvalovanieNastavenia.Changed
' subscription. The import task handler reads those lookups through
' UlozNastaveniaImportuZLookupov, so if they were never filled the saved values become empty
' strings. All three task handlers share the same checks: the executable must be on local drive C,
' the interval must fall in a range, and the task name is built from the sanitized environment
' name. Because of Option Compare Text, string equality in this file ignores case.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports System.IO

Partial Public Class parEFaktura
    Inherits _parEcoSun


    ' Naplní lookupy v sekcii Nastavenia automatického importu podľa posledných uložených nastavení aplikácie.
    Private Sub InicializujLookupyAutomatickehoImportu()

        ' Every lookup collection below belongs to this UnitOfWork, so it has to outlive the
        ' editors bound to it; it is released only when the page is disposed.
        LookupUow = New UnitOfWorkEcoSun(ADE)

        ' Only document types whose movement type code is 100 are offered for the ordinary invoice
        ' type; the lambda is turned into an XPO criteria that the collection applies when it
        ' loads.
        Dim rkTypaFa = New XPCollectionSun(LookupUow, GetType(tDokladTyp),
                DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tDokladTyp)(Function(f) New Integer() {100}.Contains(f.TypPohybu.Kod)))
        SpolFun.BindXpoLookup(BLookUpEditAutoImportTypFa, "Kod", rkTypaFa, "Kod", New String() {"Kod", "Nazov"})

        ' This follows the same pattern as the block above, but uses movement type code 300 and
        ' feeds the advance invoice type lookup.
        Dim rkTypaPreddavkovejFa = New XPCollectionSun(LookupUow, GetType(tDokladTyp),
                DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tDokladTyp)(Function(f) New Integer() {300}.Contains(f.TypPohybu.Kod)))
        SpolFun.BindXpoLookup(BLookUpEditAutoImportTypPreddavkovejFa, "Kod", rkTypaPreddavkovejFa, "Kod", New String() {"Kod", "Nazov"})

        ' Only catalog cards whose Charakter is Neskladová can become the default card. The
        ' collection is loaded at once so the saved card can be searched below.
        Dim rkKarty = New XPCollectionSun(LookupUow, GetType(tKatalog),
                DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tKatalog)(Function(k) k.Charakter = eCharakterKarty.Neskladová))
        rkKarty.Load()
        SpolFun.BindXpoLookup(BLookUpEditAutoImportPredvolenaKarta, "CisloNazov", rkKarty, "Oid", New String() {"Cislo", "Nazov"})

        ' Warehouses are not filtered, so every tSklad in the environment is offered as the target
        ' warehouse.
        Dim rkSkladov = New XPCollectionSun(LookupUow, GetType(tSklad))
        rkSkladov.Load()
        SpolFun.BindXpoLookup(BLookUpEditAutoImportCielovySklad, "CisloNazov", rkSkladov, "Oid", New String() {"Cislo", "Nazov"})

        ' Each saved setting is matched against the loaded entities by code or number. These
        ' string comparisons ignore case under Option Compare Text, and a saved value that no
        ' longer exists gives Nothing.
        Dim typFa As tDokladTyp = rkTypaFa.OfType(Of tDokladTyp)().FirstOrDefault(Function(x) x.Kod = NastaveniaOasisGlobal.eFakturaAutoImportTypFaKod)
        Dim typPreddavkovejFa As tDokladTyp = rkTypaPreddavkovejFa.OfType(Of tDokladTyp)().FirstOrDefault(Function(x) x.Kod = NastaveniaOasisGlobal.eFakturaAutoImportTypPreddavkovejFaKod)
        Dim cielovySklad As tSklad = rkSkladov.OfType(Of tSklad)().FirstOrDefault(Function(x) x.Cislo = NastaveniaOasisGlobal.eFakturaAutoImportCielovySkladCislo)
        Dim predvolenaKarta As tKatalog = rkKarty.OfType(Of tKatalog)().FirstOrDefault(Function(x) x.Cislo = NastaveniaOasisGlobal.eFakturaAutoImportPredvolenaKartaKatalogCislo)

        ' When a saved value was not found, a fallback is used: the lowest Kod for both invoice
        ' types and the lowest Cislo for the warehouse, compared as strings so "10" sorts before
        ' "2". For the card, only a card numbered "." is used; if that fallback is missing too,
        ' the editor stays empty.
        BLookUpEditAutoImportTypFa.EditValue = If(typFa, rkTypaFa.OfType(Of tDokladTyp)().OrderBy(Function(x) x.Kod).FirstOrDefault())
        BLookUpEditAutoImportTypPreddavkovejFa.EditValue = If(typPreddavkovejFa, rkTypaPreddavkovejFa.OfType(Of tDokladTyp)().OrderBy(Function(x) x.Kod).FirstOrDefault())
        BLookUpEditAutoImportCielovySklad.EditValue = If(cielovySklad, rkSkladov.OfType(Of tSklad)().OrderBy(Function(x) x.Cislo).FirstOrDefault())
        BLookUpEditAutoImportPredvolenaKarta.EditValue = If(predvolenaKarta, rkKarty.OfType(Of tKatalog)().FirstOrDefault(Function(x) x.Cislo = "."))
    End Sub

    ' Z lookupov načíta vybrané hodnoty importu a uloží ich do nastavení aplikácie.
    Private Sub UlozNastaveniaImportuZLookupov()
        ' The editors are expected to hold the entity objects set during initialization. Anything
        ' else, including Nothing, makes TryCast return Nothing, and that setting is saved as an
        ' empty string.
        Dim typFa = TryCast(BLookUpEditAutoImportTypFa.EditValue, tDokladTyp)
        Dim typPreddavkovejFa = TryCast(BLookUpEditAutoImportTypPreddavkovejFa.EditValue, tDokladTyp)
        Dim cielovySklad = TryCast(BLookUpEditAutoImportCielovySklad.EditValue, tSklad)
        Dim predvolenaKarta = TryCast(BLookUpEditAutoImportPredvolenaKarta.EditValue, tKatalog)

        NastaveniaOasisGlobal.eFakturaAutoImportTypFaKod = If(typFa?.Kod, String.Empty)
        NastaveniaOasisGlobal.eFakturaAutoImportTypPreddavkovejFaKod = If(typPreddavkovejFa?.Kod, String.Empty)
        NastaveniaOasisGlobal.eFakturaAutoImportCielovySkladCislo = If(cielovySklad?.Cislo, String.Empty)
        ' The default card is identified only by its catalog number, so the warehouse part of that
        ' setting is always cleared.
        NastaveniaOasisGlobal.eFakturaAutoImportPredvolenaKartaSkladCislo = String.Empty
        NastaveniaOasisGlobal.eFakturaAutoImportPredvolenaKartaKatalogCislo = If(predvolenaKarta?.Cislo, String.Empty)
    End Sub

    ' Po zmene spínača zapnutia importu okamžite aktualizuje dostupnosť prvkov importu.
    Private Sub BCheckEditAutoImportovatEFaktury_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditAutoImportovatEFaktury.CheckedChanged
        AktualizujDostupnostImportnychNastaveni()
    End Sub

    ' Nastaví dostupnosť všetkých importných editorov podľa hlavného spínača automatického importu.
    Private Sub AktualizujDostupnostImportnychNastaveni()
        ' Returns early while the first lookup does not exist yet, so a CheckedChanged raised
        ' before the editors are created does nothing; the other editors are assumed to exist
        ' whenever this one does.
        If BLookUpEditAutoImportTypFa Is Nothing Then
            Return
        End If

        ' Only the import-related editors follow the import switch; the receipt check box and its
        ' settings are not touched here.
        Dim importujemEFaktury = BCheckEditAutoImportovatEFaktury.Checked
        BLookUpEditAutoImportTypFa.Enabled = importujemEFaktury
        BLookUpEditAutoImportTypPreddavkovejFa.Enabled = importujemEFaktury
        BLookUpEditAutoImportCielovySklad.Enabled = importujemEFaktury
        BLookUpEditAutoImportPredvolenaKarta.Enabled = importujemEFaktury
        BCheckEditAutoImportZakladatKarty.Enabled = importujemEFaktury
        BCheckEditAutoImportNazovPolozkyPodlaXml.Enabled = importujemEFaktury
        BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.Enabled = importujemEFaktury
    End Sub

    ' Pri zrušení stránky odpojí obsluhu zmien nastavení a uvoľní UnitOfWork lookupov.
    Private Sub parEFaktura_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Detaching the handler stops the settings object from calling into this disposed page and
        ' from keeping a reference to it.
        If SchvalovanieNastavenia IsNot Nothing Then
            RemoveHandler SchvalovanieNastavenia.Changed, AddressOf SchvalovanieNastavenia_Changed
        End If

        If LookupUow IsNot Nothing Then
            LookupUow.Dispose()
        End If
    End Sub

    ' Naplánuje opakovanú úlohu upozornenia na nepreberané eFaktúry v Task Scheduler pod účtom SYSTEM.
    Private Sub btnVytvoritUlohuUpozornenia_Click(sender As Object, e As EventArgs) Handles btnVytvoritUlohuUpozornenia.Click
        Try
            Dim spustitelnySubor = Application.ExecutablePath
            ' The task runs under SYSTEM from this same executable path, so the executable must be
            ' on local fixed drive C. Otherwise the general Catch logs the error and shows the
            ' message.
            If Not Fw.Base.TaskSchedulerHelper.JeSuborNaLokalnomPevnomDisku(spustitelnySubor, "C") Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaEcoSunExeMusiBytNainstalovanyNaLokalnomPevnomDiskuC)
            End If

            ' Convert.ToInt32 turns an empty (Nothing) editor value into 0, which then fails the
            ' range check.
            Dim intervalMinut = Convert.ToInt32(BSpinEditNotifikaciaIntervalMinut.EditValue)
            ' The upper bound of 44640 minutes equals 31 days.
            If intervalMinut < 1 OrElse intervalMinut > 44640 Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaIntervalKontrolyPrijatychEFakturMusiBytOd1Do44640Minut)
            End If

            Dim nazovProstredia = ADE.AktualneDatoveProstredie.Nazov
            ' The task name depends only on this prefix and the environment name, so running it
            ' again for the same environment yields the same task name.
            Dim nazovUlohy = "EcoSun eFaktúra upozornenie " & DajBezpecnuCastNazvuUlohy(nazovProstredia)
            ' Double quotes are removed from the environment name so the -dp value stays one
            ' quoted argument; for example, a name My "Test" becomes -dp="My Test".
            Dim argumenty = $"-rPosliMiMailAkMamPrijateEFaktury -dp=""{nazovProstredia.Replace("""", String.Empty)}"""
            Fw.Base.TaskSchedulerHelper.VytvorAleboAktualizujOpakovanuUlohuPodSystem(nazovUlohy, spustitelnySubor, argumenty, TimeSpan.FromMinutes(intervalMinut),
                My.Resources.NastaveniaparEFakturaPravidelnaKontrolaCakajucichPrijatychEFakturAOdoslanieEMailovehoUpozornenia, Nothing)
            Info.Oznam(String.Format(My.Resources.NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaSpustiSaKazdych1MinutPodUctomSYSTEM, nazovUlohy, intervalMinut))
        Catch ex As UnauthorizedAccessException
            Info.Zakaz(My.Resources.NastaveniaparEFakturaVytvoreniePlanovanejUlohyVyzadujeSpustenieEcoSunUAkoSpravcaWindows)
        Catch ex As Exception
            ' Range and drive failures thrown above also end here, so they are logged and shown
            ' with the exception message appended.
            GlobalDataError.WriteErrorLog(ex, ADE)
            Info.Zakaz(My.Resources.NastaveniaparEFakturaPlanovanuUlohuSaNepodariloVytvorit & ex.Message)
        End Try
    End Sub

    ' Naplánuje opakovanú úlohu automatického stiahnutia prijatých eFaktúr a automatického importu prijatých eFaktúr do DF.
    Private Sub btnVytvoritUlohuPrijatiaAImportu_Click(sender As Object, e As EventArgs) Handles btnVytvoritUlohuPrijatiaAImportu.Click
        Try
            ' Validate lets the focused editor validate its pending value before the settings and
            ' check boxes are read.
            Validate()
            ' Settings are stored before the checks below, so they are saved even when the handler
            ' returns without creating a task.
            UlozNastaveniaImportuZLookupov()

            ' At least one of receipt and import must be chosen; this check also keeps the two
            ' helper functions below from throwing.
            If Not BCheckEditAutoPrijimatEFaktury.Checked AndAlso Not BCheckEditAutoImportovatEFaktury.Checked Then
                Info.Zakaz(My.Resources.NastaveniaparEFakturaVybertePrijatieImportAleboObeOperacieAutomatickehoSpracovaniaEFaktur)
                BCheckEditAutoPrijimatEFaktury.Focus()
                Return
            End If

            ' Import needs a document type, but either the invoice type or the advance invoice
            ' type alone is enough.
            If BCheckEditAutoImportovatEFaktury.Checked AndAlso
                    BLookUpEditAutoImportTypFa.EditValue Is Nothing AndAlso
                    BLookUpEditAutoImportTypPreddavkovejFa.EditValue Is Nothing Then
                Info.Zakaz(My.Resources.NastaveniaparEFakturaPreAutomatickyImportVyberteTypDoslejFakturyAleboTypDoslejPreddavkovejFaktury)
                BLookUpEditAutoImportTypFa.Focus()
                Return
            End If

            Dim spustitelnySubor = Application.ExecutablePath
            If Not Fw.Base.TaskSchedulerHelper.JeSuborNaLokalnomPevnomDisku(spustitelnySubor, "C") Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaEcoSunExeMusiBytNainstalovanyNaLokalnomPevnomDiskuC)
            End If

            Dim intervalMinut = Convert.ToInt32(BSpinEditAutoPrijatieImportIntervalMinut.EditValue)
            If intervalMinut < 1 OrElse intervalMinut > 44640 Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaIntervalAutomatickehoSpracovaniaMusiBytOd1Do44640Minut)
            End If

            Dim nazovProstredia = ADE.AktualneDatoveProstredie.Nazov
            Dim nazovUlohy = "EcoSun eFaktúra prijatie a import " & DajBezpecnuCastNazvuUlohy(nazovProstredia)
            ' The command switch and the task description both come from the same two check boxes,
            ' so they always describe the same mode.
            Dim volbaSpracovania = DajPrikazAutomatickehoSpracovania(BCheckEditAutoPrijimatEFaktury.Checked, BCheckEditAutoImportovatEFaktury.Checked)
            Dim popisSpracovania = DajPopisAutomatickehoSpracovania(BCheckEditAutoPrijimatEFaktury.Checked, BCheckEditAutoImportovatEFaktury.Checked)
            Dim argumenty = $"{volbaSpracovania} -dp=""{nazovProstredia.Replace("""", String.Empty)}"""
            Fw.Base.TaskSchedulerHelper.VytvorAleboAktualizujOpakovanuUlohuPodSystem(nazovUlohy, spustitelnySubor, argumenty, TimeSpan.FromMinutes(intervalMinut),
                popisSpracovania, Nothing)
            Info.Oznam(String.Format(My.Resources.NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaRezim1SpustiSaKazdych2MinutPodUctomSYSTEM, nazovUlohy, popisSpracovania, intervalMinut))
        Catch ex As UnauthorizedAccessException
            Info.Zakaz(My.Resources.NastaveniaparEFakturaVytvoreniePlanovanejUlohyVyzadujeSpustenieEcoSunUAkoSpravcaWindows)
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Info.Zakaz(My.Resources.NastaveniaparEFakturaPlanovanuUlohuSaNepodariloVytvorit & ex.Message)
        End Try
    End Sub

    ' Vráti príkaz aplikácie podľa zvolenej kombinácie automatických operácií.
    Private Shared Function DajPrikazAutomatickehoSpracovania(prijatie As Boolean, import As Boolean) As String
        ' Each of the three valid combinations maps to its own switch; for example, receipt on and
        ' import off gives -rSpustiPrijatieEFaktur.
        If prijatie AndAlso import Then
            Return "-rSpustiPrijatieAImportEFakturDoFaDoslych"
        ElseIf prijatie Then
            Return "-rSpustiPrijatieEFaktur"
        ElseIf import Then
            Return "-rImportujEFakturyDoFaDoslych"
        End If

        ' This is reached only when both flags are False; the click handler rejects that case
        ' before calling.
        Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaNieJeVybranaZiadnaOperaciaAutomatickehoSpracovaniaEFaktur)
    End Function

    ' Vráti popis úlohy podľa zvolenej kombinácie automatických operácií.
    Private Shared Function DajPopisAutomatickehoSpracovania(prijatie As Boolean, import As Boolean) As String
        ' The branches mirror DajPrikazAutomatickehoSpracovania, so each switch gets its matching
        ' description.
        If prijatie AndAlso import Then
            Return My.Resources.NastaveniaparEFakturaPravidelneStiahnutieAImportPrijatychEFakturDoDoslychFaktur
        ElseIf prijatie Then
            Return My.Resources.NastaveniaparEFakturaPravidelneStiahnutieNovychPrijatychEFakturZEPostara
        ElseIf import Then
            Return My.Resources.NastaveniaparEFakturaPravidelnyImportPripravenychPrijatychEFakturDoDoslychFaktur
        End If

        Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaNieJeVybranaZiadnaOperaciaAutomatickehoSpracovaniaEFaktur)
    End Function

    ' Naplánuje denné automatické odosielanie pripravených vystavených eFaktúr do ePostara.
    Private Sub btnVytvoritUlohuOdosielania_Click(sender As Object, e As EventArgs) Handles btnVytvoritUlohuOdosielania.Click
        Try
            ' Validate runs first so a value still being edited is validated before the spin and
            ' time editors are read.
            Validate()
            Dim spustitelnySubor = Application.ExecutablePath
            If Not Fw.Base.TaskSchedulerHelper.JeSuborNaLokalnomPevnomDisku(spustitelnySubor, "C") Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaEcoSunExeMusiBytNainstalovanyNaLokalnomPevnomDiskuC)
            End If

            ' Unlike in the import handler, missing choices here are thrown, so they also go
            ' through the general Catch and are written to the error log.
            If Not BCheckEditAutoOdosielanieFaktury.Checked AndAlso Not BCheckEditAutoOdosielaniePreddavkoveFaktury.Checked Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaVyberteAsponJedenTypDokladuPreAutomatickeOdosielanie)
            End If

            ' An empty editor converts to 0 and is rejected by the 1 to 3660 range check.
            Dim intervalDni = Convert.ToInt32(BSpinEditAutoOdosielaniePocetDni.EditValue)
            If intervalDni < 1 OrElse intervalDni > 3660 Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaPocetDniAutomatickehoOdosielaniaMusiBytOd1Do3660)
            End If

            If BTimeEditAutoOdosielanieCas.EditValue Is Nothing Then
                Throw New InvalidOperationException(My.Resources.NastaveniaparEFakturaZadajteCasAutomatickehoOdosielania)
            End If

            ' Only the time of day is kept: an editor value of 07:30 on any date gives a TimeSpan
            ' of 07:30:00 as the daily start time.
            Dim cas = CDate(BTimeEditAutoOdosielanieCas.EditValue).TimeOfDay
            Dim nazovProstredia = ADE.AktualneDatoveProstredie.Nazov
            Dim nazovUlohy = "EcoSun eFaktúra odosielanie " & DajBezpecnuCastNazvuUlohy(nazovProstredia)
            Dim argumenty = $"-rSpustiOdosielanieEFaktur -dp=""{nazovProstredia.Replace("""", String.Empty)}"""
            Fw.Base.TaskSchedulerHelper.VytvorAleboAktualizujDennuUlohuPodSystem(nazovUlohy, spustitelnySubor, argumenty, cas,
                My.Resources.NastaveniaparEFakturaDenneAutomatickeOdoslaniePripravenychVystavenychEFakturEPostarovi, Nothing)
            ' The TimeSpan cas is passed as argument 1 of the resource format string.
            Info.Oznam(String.Format(My.Resources.NastaveniaparEFakturaPlanovanaUloha0BolaVytvorenaAleboAktualizovanaSpustiSaDenneO1HhMmPodUctomSYSTEM, nazovUlohy, cas))
        Catch ex As UnauthorizedAccessException
            Info.Zakaz(My.Resources.NastaveniaparEFakturaVytvoreniePlanovanejUlohyVyzadujeSpustenieEcoSunUAkoSpravcaWindows)
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Info.Zakaz(My.Resources.NastaveniaparEFakturaPlanovanuUlohuSaNepodariloVytvorit & ex.Message)
        End Try
    End Sub

    ' Vráti bezpečnú časť názvu úlohy aj pre názvy prostredí, ktoré obsahujú zakázané znaky.
    Private Shared Function DajBezpecnuCastNazvuUlohy(hodnota As String) As String
        ' Nothing becomes an empty string so that Replace and Trim cannot fail.
        Dim bezpecnyNazov = If(hodnota, String.Empty)
        ' Every character that is invalid in a file name becomes an underscore, and the result is
        ' then trimmed; for example, " Firma/A " turns into "Firma_A".
        For Each zakazanyZnak In Path.GetInvalidFileNameChars()
            bezpecnyNazov = bezpecnyNazov.Replace(zakazanyZnak, "_"c)
        Next

        Return bezpecnyNazov.Trim()
    End Function

    ''' <summary>
    ''' Both demo buttons call RegistrujDemo and differ only in the Boolean they pass; this one
    ''' passes False.
    ''' </summary>
    Private Sub btnDemoRegistracia_Click(sender As Object, e As EventArgs) Handles btnDemoRegistracia.Click
        RegistrujDemo(False)
    End Sub

    ''' <summary>
    ''' Passes True to RegistrujDemo; everything else is shared with the registration button.
    ''' </summary>
    Private Sub btnDemoNacitatPoverenia_Click(sender As Object, e As EventArgs) Handles btnDemoNacitatPoverenia.Click
        RegistrujDemo(True)
    End Sub

End Class
