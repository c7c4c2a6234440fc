' Copies the running application's data into a target data environment picked from a lookup, then
' removes duplicate accounting years there and closes. The export button moves through three
' states kept in exportPohyb: 0 closes, 10 starts an export, 20 offers cancel. Starting an export
' calls ExportDatabazy once for main data plus the current year, then once per other selected year
' through an application instance opened for that year. Each call builds an Export object, hooks
' its events to this form's progress handlers, runs it synchronously and unhooks them.
' Application.DoEvents in those handlers keeps the UI responsive, so a cancel click is handled
' while the export is still on the call stack.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class ExportDatabazyForm
    Inherits ObneDor.Fw.Win.bXtraForm

    'prisposobene xpcollection pre datove prostredie
    Private lNewXPServerCollectionSourceSun As ObneDor.Fw.Data.XPServerCollectionSourceSun
    'standardy xpo
    Private uowDatoveProstredia As ObneDor.Fw.Data.UnitOfWorkSun
    'ktore datove prostredie je akurat vybrane
    Private VybraneDatoveProstredie As ObneDor.Fw.Data.tDatoveProstredie
    'datove prostredie v kontexte, zaznamy zo secnadp.dbf
    Private oPrihlaseneDatoveProstredie As ObneDor.Fw.Data.tPrihlaseneDatoveProstredie
    'pre edit datoveho prostredia v secnadp.dbf a vybraneho datoveho prostredia (vo workgroup)
    Private oSpravaDatovehoProstredia As ObneDor.Fw.Win.SpravaDatovehoProstredia

    ''' <summary>
    ''' Filled by InicializujDatoveProstredia in the constructor; the DP list collection must hold
    ''' at least one item there, because its first item is read right after.
    ''' </summary>
    Private oEditXPOCollection As ObneDor.Fw.Data.XPCollectionSun
    Private oEditXPOCollectionDPZoznam As ObneDor.Fw.Data.XPCollectionSun


    'datove prostredie v kontexte, zaznamy zo zoznamu datovych prostredi na editaciu
    Private pomDPZoznam As ObneDor.Fw.Data.tPrihlaseneDatoveProstredie
    Private lAplikaciaData As ObneDor.EcoSun.Data.AplikaciaDataEcosun

    Private StartTime As DateTime
    Private lProcessedTable As String = String.Empty
    Private lProcessedSubTable As String = String.Empty
    Private lProcessedTableRecNo As Double = 0
    ''' <summary>
    ''' Holds a value only while ExportDatabazy is running; the cancel branch uses Nothing to mean
    ''' no export is active.
    ''' </summary>
    Private lExport As ObneDor.Fw.Data.Export = Nothing
    Dim LogFileName As String = String.Empty
    Private typuow As System.Type

    ''' <summary>
    ''' Copied from the Export object after each run and set by the cancel branch; when True after
    ''' the first run, the per-year exports are skipped.
    ''' </summary>
    Dim CancelNow As Boolean
    ''' <summary>
    ''' Button state: 0 closes the form, 10 starts the export, 20 (export running) asks whether to
    ''' cancel.
    ''' </summary>
    Private exportPohyb As Integer = 0

    Dim akudatabazu As String
    ''' <summary>
    ''' Created or reset on each export click and handed to every Export instance, so elapsed time
    ''' runs across all runs.
    ''' </summary>
    Private lswImp As Stopwatch

    ''' <summary>
    ''' Overwritten after every ExportDatabazy call, so the final message shows the value from the
    ''' last run.
    ''' </summary>
    Dim celkovetrvanie As String = "00:00:00"

    ''' <summary>
    ''' pomPor drives ProgressBarMain; celkPor is the stage shown in Label1 and celkPoc the stage
    ''' total computed on the export click.
    ''' </summary>
    Dim pomPor As Integer
    ''' <summary>
    ''' Every non-current year as split from a semicolon list; used when yearly export is on but no
    ''' year is checked.
    ''' </summary>
    Dim AllZoznamRoko() As String
    Dim celkPoc As Integer = 0
    Dim celkPor As Integer = 1

    Dim ldatabaza1 As String

    Dim akyRokRocnych As String = ""
    ''' <summary>
    ''' The manager's unit of work feeds the lookup source and InicializujDatoveProstredia; TypUow
    ''' is later passed to each Export.
    ''' </summary>
    Public Sub New(laplwin As ObneDor.Fw.Win.AplikaciaWin, ByRef OdkazNaSpravaDatovehoProstredia As SpravaDatovehoProstredia)
        MyBase.New(laplwin)

        oSpravaDatovehoProstredia = OdkazNaSpravaDatovehoProstredia

        uowDatoveProstredia = oSpravaDatovehoProstredia.UowDP
        lAplikaciaData = CType(laplwin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        typuow = lAplikaciaData.SpolocneAppData.TypUow

        InitializeComponent()
        oSpravaDatovehoProstredia.InicializujDatoveProstredia(uowDatoveProstredia, oEditXPOCollection, oPrihlaseneDatoveProstredie, oEditXPOCollectionDPZoznam)
        pomDPZoznam = oEditXPOCollectionDPZoznam(0)
        ' Reset to False in the Closing handler.
        ObneDor.Fw.Win.AplikaciaWin.MainForm.ShowProgressForm = True
    End Sub

    ''' <summary>
    ''' An AktualnyZaznam of -1 means both texts are shown as given; otherwise a record line is
    ''' built, e.g. Aktualny 3, Pocet 12, record 50 of 200, textInfo "X" gives "Exportujem X
    ''' 003/012, záznam 50/200". DoEvents repaints during the synchronous export.
    ''' </summary>
    Private Sub Pocitadlo(Aktualny As Integer, Pocet As Integer, AktualnyZaznam As Integer, PocetZaznamov As Integer, textInfo As String, text2 As String)
        If AktualnyZaznam = -1 Then

            Me.ProgressBar1.Position = Aktualny
            Me.TableClonning.Text = String.Format("{0}", textInfo)
            Me.RemindTimeLabel.Text = String.Format("{0}", text2)
        Else

            Me.ProgressBar1.Position = Aktualny
            Me.TableClonning.Text = String.Format("Exportujem {0} {1}, záznam {2}", textInfo, String.Format("{0:000}/{1:000}", Aktualny, Pocet), String.Format("{0}/{1}", AktualnyZaznam, PocetZaznamov))
            Me.RemindTimeLabel.Text = String.Format("{0}", text2)
        End If
        Application.DoEvents()
    End Sub

    Private Sub IncializujPocitadlo(Pocet As Integer, text As String)
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        ' One extra step over Pocet.
        ProgressBar1.Properties.Maximum = Pocet + 1
        TableClonning.Text = text
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs one export pass into the selected target. Global logging flags are switched off for the
    ''' pass and restored at the end. Handlers are attached before Exportuj and removed after it,
    ''' and the caller reads CancelNow afterwards. rocne tells Export whether this pass carries one
    ''' year's data.
    ''' </summary>
    Public Sub ExportDatabazy(VybranyApkiaciaData As ObneDor.Fw.Data.AplikaciaData, ByVal rocne As Boolean)
        ' Stop then Start does not reset the stopwatch; time keeps adding up across passes.
        lswImp.Stop()
        lswImp.Start()
        lAplikaciaData.Nastavenia.Global.NotSetLogVytvorenie = True
        GlobalData.WriteLogGlobal = False
        ' Without a selected target the pass ends here.
        If BLookUpEditTD.ItemIndex = -1 Then
            Info.Vystraha(MLString.ml_string(2261, "Nebola vybraná cieľová databáza!"))
            Return
        End If

        ' On Firebird, DropAllConstraints runs on the cleaner built over the current application's
        ' data unit of work before anything is copied.
        Using uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaData)
            If uow.SQLEngineType = ObneDor.Fw.Data.eSQLEngineType.eFireBird Then
                Dim fbCleaner As New ObneDor.EcoSun.Data.FirebirdConstraintCleaner(uow)
                fbCleaner.DropAllConstraints()
            End If
        End Using


        'vytvorenie xpo provider pre cielovu databazu
        Dim xpd As DevExpress.Xpo.DB.IDataStore = DevExpress.Xpo.XpoDefault.GetConnectionProvider(ObneDor.Fw.Data.ConnectionSun.DajConnectionString(VybraneDatoveProstredie), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        lExport = New ObneDor.Fw.Data.Export(typuow, xpd, VybranyApkiaciaData, LogFileName, rocne)
        ObneDor.Fw.Data.Export.PrebiehaExportDatabazy = True
        lExport.swImp = lswImp
        lExport.VybraneDatoveProstredie = VybraneDatoveProstredie
        ' Each of these five handlers is removed again in OdstranHendler; both lists must stay in
        ' step.
        AddHandler lExport.Pocitadlo, AddressOf Pocitadlo
        AddHandler lExport.AktualizujProgress, AddressOf ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress
        AddHandler lExport.IncializujPocitadlo, AddressOf IncializujPocitadlo
        AddHandler lExport.Hlavninfo, AddressOf Hlavninfo
        AddHandler lExport.AfterImportProperty, AddressOf AfterImportProperty
        lExport.akyRokRocnych = akyRokRocnych

        lExport.AuditLogExport = BCheckEditExportovatAuditlog.Checked
        lExport.TStlpecExport = BCheckEditExportovatStlpce.Checked
        lExport.NerobKonverziu = BCheckEditNerobitKonverziu.Checked
        lExport.OdstranDeleteZaznamy = BCheckEditOdstranitDeleted.Checked
        lExport.DuplicitneCisloFA = BCheckEditDuplicitneCisloFA.Checked


        SpolFun.WaitForStartApp(True, "Vytvára sa štruktúra cieľovej databázy...", MLString.ml_string(2264, "Čakajte prosím ..."), Me, Nothing, False)
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        Application.DoEvents()
        ' Runs synchronously; the UI only updates through the handlers that call DoEvents.
        lExport.Exportuj()
        celkovetrvanie = lExport.celkovetrvanie


        CancelNow = lExport.CancelNow

        Me.TableClonning.Text = MLString.ml_string(2262, "Export bol dokončený!")
        ObneDor.Fw.Data.Export.PrebiehaExportDatabazy = False
        Application.DoEvents()
        OdstranHendler()

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        lAplikaciaData.Nastavenia.Global.NotSetLogVytvorenie = False
        GlobalData.WriteLogGlobal = True
        ' Disposes the data layer behind the data-environment unit of work after each pass.
        CType(uowDatoveProstredia.DataLayer, IDisposable).Dispose()

        ' Clearing this tells the cancel branch that no export is active any more.
        lExport = Nothing
        lswImp.Stop()
    End Sub


    ''' <summary>
    ''' Opens the target with a fresh application data object and SchemaAlreadyExists, then replaces
    ''' the form's lAplikaciaData with it. tUctovnyRok rows are grouped by Nazov and the lowest Oid
    ''' in each group is kept. For example, three "2023" rows with Oids 5, 9 and 12 lose 9 and 12.
    ''' Errors are shown as a warning and not rethrown.
    ''' </summary>
    Public Sub OdstranDuplicityRokov()
        Try
            Dim lAplikaciaData As New ObneDor.EcoSun.Data.AplikaciaDataEcosun(Nothing, New ObneDor.EcoSun.Data.SpolocneAppDataEcoSun)
            lAplikaciaData.NastavDefaultDataLayerPreDP(ObneDor.Fw.Data.ConnectionSun.DajConnectionString(VybraneDatoveProstredie), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists, False)
            Me.lAplikaciaData = lAplikaciaData

            Using uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.lAplikaciaData)
                Dim vsetkyRoky = uow.Query(Of tUctovnyRok)().ToList()

                ' Spočítať duplicitné roky
                Dim duplicityRoky = vsetkyRoky.
                    GroupBy(Function(x) x.Nazov).
                    Where(Function(g) g.Count() > 1).
                    SelectMany(Function(g) g.OrderBy(Function(r) r.Oid).Skip(1)).
                    ToList()

                For Each rok In duplicityRoky
                    uow.Delete(rok)
                Next

                uow.CommitChanges()
            End Using

        Catch ex As Exception
            Info.Vystraha("Chyba pri odstraňovaní duplicitných rokov: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each object the export writes. Only the exact types tDokladVI, tDokladPI, tDokladVE
    ''' and tDokladPE are matched, not subclasses. Both duplicate permissions follow the form's
    ''' DuplicitneCisloFA option. When it is on, the object is cast to tDokladFS, so these four
    ''' types must derive from it or DirectCast throws.
    ''' </summary>
    Public Sub AfterImportProperty(ByRef TargetObjekt As DevExpress.Xpo.XPBaseObject)
        If TargetObjekt Is Nothing Then Return

        Dim typeName = TargetObjekt.GetType()
        If typeName = GetType(tDokladVI) OrElse typeName = GetType(tDokladPI) OrElse
       typeName = GetType(tDokladVE) OrElse typeName = GetType(tDokladPE) Then
            Dim param = DirectCast(TargetObjekt, tDoklad)
            param.PovolDuplicituFA = lExport.DuplicitneCisloFA
            param.PovolDuplicituDL = lExport.DuplicitneCisloFA
            If lExport.DuplicitneCisloFA = True Then

                Dim paramf = DirectCast(TargetObjekt, tDokladFS)
                paramf.ClearUniqueCisloFa()
                paramf.ClearUniqueCislo()
            End If

        End If

    End Sub

    ''' <summary>
    ''' lExport must still be set here; ExportDatabazy calls this before clearing it.
    ''' </summary>
    Private Sub OdstranHendler()
        RemoveHandler lExport.AktualizujProgress, AddressOf ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress
        RemoveHandler lExport.Pocitadlo, AddressOf Pocitadlo
        RemoveHandler lExport.Hlavninfo, AddressOf Hlavninfo
        RemoveHandler lExport.IncializujPocitadlo, AddressOf IncializujPocitadlo
        RemoveHandler lExport.AfterImportProperty, AddressOf AfterImportProperty
    End Sub
    ''' <summary>
    ''' The yearly checkbox caption has its placeholder filled with the current year. The progress
    ''' group stays hidden until an export starts.
    ''' </summary>
    Private Sub ExportDialog_Load(ByVal sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If DesignMode Then Return

        Me.BCheckEditNeexportovatRocne.Text = String.Format(BCheckEditNeexportovatRocne.Text, AplikaciaData.ROT.AppRok.Rok)
        Me.BCheckedComboBoxEditRoky.Properties.DataSource = pripravroky()
        Me.BCheckedComboBoxEditRoky.Properties.SeparatorChar = ";"c

        Me.grpPriebeh.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Me.InitProperties()
    End Sub


    Private Sub InitProperties()
        ' Server-mode source over data environments with VerziaDat = 0; the lookup's button
        ' handler reloads it after environments are edited.
        Me.lNewXPServerCollectionSourceSun = New ObneDor.Fw.Data.XPServerCollectionSourceSun(Me.uowDatoveProstredia, GetType(ObneDor.Fw.Data.tDatoveProstredie), DevExpress.Data.Filtering.CriteriaOperator.Parse("[VerziaDat] = ?", 0), False)
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTD, "FullName", Me.lNewXPServerCollectionSourceSun, String.Format("{0}!", "DatoveProstredie"), New String() {"Nazov", "XpoProvider", "Databaza"}, Me.oPrihlaseneDatoveProstredie, 0)
    End Sub

    ''' <summary>
    ''' Only a non-null value is taken over, so clearing the lookup keeps the last chosen
    ''' environment.
    ''' </summary>
    Private Sub PripojZoznDP()
        If Me.BLookUpEditTD.EditValue Is Nothing = False Then
            VybraneDatoveProstredie = Me.BLookUpEditTD.EditValue
        End If
    End Sub

    ''' <summary>
    ''' A selected item switches the button to export (state 10); no selection switches it back to
    ''' close (state 0). sender is late-bound here.
    ''' </summary>
    Private Sub BLookUpEdit1_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditTD.EditValueChanged
        PripojZoznDP()
        If sender.ItemIndex > -1 Then
            exportPohyb = 10
            BSimpleButtonExport.Text = "Exportovať"
        Else
            exportPohyb = 0
            BSimpleButtonExport.Text = MLString.ml_string(38, "Zatvoriť")
        End If
    End Sub


    ''' <summary>
    ''' False marks the start of a new stage and advances the stage counter shown as
    ''' "(celkPor/celkPoc)". Both cases advance ProgressBarMain by one.
    ''' </summary>
    Private Sub Hlavninfo(coo As Boolean)

        If coo = False Then
            celkPor += 1
            pomPor += 1
            Me.Label1.Text = String.Format("Exportujem {0} ({1}/{2})", akudatabazu, celkPor, celkPoc)
            Me.ProgressBarMain.EditValue = pomPor
        Else
            pomPor += 1
            Me.ProgressBarMain.EditValue = pomPor
        End If

        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Collects every main year except the application's current one. For years 2021, 2022 and 2023
    ''' with current 2023, AllZoznamRoko becomes {"2021","2022"} and the list returned is sorted
    ''' descending. With no other years, the split yields a single empty string, which the export
    ''' loop skips.
    ''' </summary>
    Private Function pripravroky() As List(Of String)
        Dim listroky As New List(Of String)
        Dim zoznamrok As String = ""
        For Each rok In AplikaciaWin.AplikaciaData.ROTDict.HlavneRoky
            If AplikaciaWin.AplikaciaData.ROT.AppRok.Rok.Equals(rok.Value.Rok) = False Then
                zoznamrok &= IIf(zoznamrok.IsEmpty = True, "", ";").ToString & rok.Value.Rok
                listroky.Add(rok.Value.Rok)

            End If
        Next
        AllZoznamRoko = zoznamrok.Split(New Char() {";"c})
        Return listroky.OrderByDescending(Function(x) x).Select(Function(x) x).ToList
    End Function
    ''' <summary>
    ''' Also handles cancel (state 20). That click arrives through DoEvents while the state 10
    ''' branch of an earlier click is still inside ExportDatabazy.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonExport.Click
        If exportPohyb = 0 Then
            Me.Close()
            Return
        End If
        If exportPohyb = 10 Then

            Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
            Dim roky() As String = Nothing

            ' Checked years are used when given, else all other years; with yearly export
            ' excluded, roky stays Nothing.
            If Me.BCheckEditNeexportovatRocne.Checked = False Then
                Dim praveVybRoky = CStr(BCheckedComboBoxEditRoky.EditValue)
                If praveVybRoky.IsEmpty = False Then
                    roky = praveVybRoky.Split(New Char() {";"c})
                Else
                    roky = AllZoznamRoko
                End If
            End If

            ' Path and extension are stripped from the target's database name and the short time
            ' is appended, e.g. C:\d\firma.fdb at 14:05 gives Export_firma_14_05.Log in the
            ' startup folder; an existing file of that name is deleted.
            ldatabaza1 = String.Empty
            ldatabaza1 = VybraneDatoveProstredie.Databaza
            If ldatabaza1.Contains(":") Or ldatabaza1.Contains("\") Then
                Dim fis As New IO.FileInfo(ldatabaza1)
                ldatabaza1 = fis.Name
            End If
            LogFileName = "Export_" & ldatabaza1.Split(New Char() {"."c})(0) & "_" & Now.ToShortTimeString.Replace(":", "_").Replace(".", "_") & ".Log"
            LogFileName = Application.StartupPath & "\" & LogFileName
            If IO.File.Exists(LogFileName) Then
                IO.File.Delete(LogFileName)
            End If

            If lswImp IsNot Nothing Then
                lswImp.Reset()
            Else
                lswImp = New Stopwatch
            End If
            lswImp.Start()

            Me.grpPriebeh.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BSimpleButtonExport.Text = "Zrušiť"
            exportPohyb = 20
            Me.BLookUpEditTD.Enabled = False
            CancelNow = False
            Me.Refresh()
            ' Stage total, e.g. yearly export on, three years and conversion on: 1+2=3, doubled to
            ' 6, then 6+1+2=9. With one year: 1, doubled to 2, then 2+1+0=3. ProgressBarMain's
            ' maximum is twice the result.
            celkPoc = 0
            celkPor = 0
            Dim pocetroky As Integer = 0
            If roky IsNot Nothing Then
                pocetroky = roky.Length
            End If
            If Me.BCheckEditNeexportovatRocne.Checked = False Or pocetroky = 0 Then
                celkPoc = 1 + (pocetroky - 1)
            Else
                celkPoc = 1
            End If
            celkPoc = celkPoc * 2
            If Me.BCheckEditNerobitKonverziu.Checked = False Then
                If Me.BCheckEditNeexportovatRocne.Checked = False Then
                    If (pocetroky - 1) = 1 Then
                        celkPoc = celkPoc + 2
                    Else
                        celkPoc = celkPoc + 1 + (pocetroky - 1)
                    End If

                Else
                    celkPoc = celkPoc + 1
                End If
            End If

            akudatabazu = String.Format("hlavné údaje + rok {0}", AplikaciaWin.AplikaciaData.ROT.AppRok.Rok)

            Me.Label1.Text = akudatabazu
            akyRokRocnych = akudatabazu

            Me.ProgressBarMain.Properties.Maximum = celkPoc * 2

            Me.ProgressBarMain.EditValue = 0

            ' First pass always carries main data and the current year, with rocne False.
            ExportDatabazy(AplikaciaWin.AplikaciaData, False)

            Application.DoEvents()
            If CancelNow = False Then
                If Me.BCheckEditNeexportovatRocne.Checked = False Then
                    Dim ROTcopy As String = ""
                    Dim celkporr As Integer = 0

                    If roky IsNot Nothing Then
                        For Each rok In roky
                            If rok.IsEmpty = True Then Continue For
                            ' The current year was already exported in the first pass.
                            If AplikaciaWin.AplikaciaData.ROT.AppRok.Rok.Equals(rok) = False Then
                                celkporr += 1
                                akudatabazu = String.Format("údaje z roku {0} ({1}/{2})", rok, celkporr, (pocetroky - 1))
                                Me.Label1.Text = akudatabazu
                                akyRokRocnych = akudatabazu
                                ' Opens an application instance for that year and the current
                                ' period; if none comes back, the year is skipped.
                                ROTcopy = String.Format("ROT:{0};{1};{2}", rok, AplikaciaWin.ROT.Obdobie, 10)
                                Dim apwin = Me.AplikaciaWin.SpolocneAppWin.DajAPPWIN(ROTcopy, AplikaciaWin)

                                If apwin Is Nothing = False Then

                                    Application.DoEvents()
                                    ExportDatabazy(apwin.AplikaciaData, True)

                                End If
                            End If
                        Next
                    End If
                End If
            End If

            Me.grpPriebeh.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

            ' Duplicate years are cleaned in the target after all passes, then the form closes.
            Info.Oznam(String.Format("Export ukončený, celkové trvanie {0}", celkovetrvanie))

            OdstranDuplicityRokov()
            Me.Close()
            lswImp.Stop()
        Else
            If Info.Yn(MLString.ml_string(2279, "Skutočne chcete zrušiť export do vybraného databázového prostredia?")) Then
                Me.BSimpleButtonExport.Enabled = False
                exportPohyb = 0
                SpolFun.WaitForStartApp(True, MLString.ml_string(2280, "Ruší sa export databázy."), MLString.ml_string(2264, "Čakajte prosím ..."), Me, Nothing, False)
                ' No active Export means nothing to stop, so the form just closes.
                If lExport Is Nothing Then
                    Me.Close()
                    Return
                End If
                ' lExport.Cancel asks the running pass to stop; after Exportuj returns,
                ' ExportDatabazy copies lExport.CancelNow and the yearly loop is skipped.
                CancelNow = True
                lExport.Cancel()

                Me.grpPriebeh.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Application.DoEvents()
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

                exportPohyb = 0
                Me.BSimpleButtonExport.Text = MLString.ml_string(38, "Zatvoriť")
                Me.BSimpleButtonExport.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Undoes the flag set in the constructor.
    ''' </summary>
    Private Sub ExportDialog_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ObneDor.Fw.Win.AplikaciaWin.MainForm.ShowProgressForm = False
    End Sub

    ''' <summary>
    ''' Button 1 opens environment management limited to empty environments only for this call. The
    ''' chosen item is then looked up by Oid in the lookup source's own session, so the edit value
    ''' belongs to that session.
    ''' </summary>
    Private Sub BLookUpEditTD_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BLookUpEditTD.ButtonClick
        If e.Button.Index = 1 Then
            oSpravaDatovehoProstredia.dajLenPrazdne = True
            oSpravaDatovehoProstredia.SpravujDatoveProstredia(Nothing)
            oSpravaDatovehoProstredia.dajLenPrazdne = False

            Me.lNewXPServerCollectionSourceSun.Reload()
            If oSpravaDatovehoProstredia.Vybrany Is Nothing = False Then
                Me.BLookUpEditTD.EditValue = CType(Me.lNewXPServerCollectionSourceSun.Session, ObneDor.Fw.Data.UnitOfWorkSun).FindObjectByOid(Of ObneDor.Fw.Data.tDatoveProstredie)(oSpravaDatovehoProstredia.Vybrany.Oid, False)
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The year picker is only usable when yearly data is to be exported.
    ''' </summary>
    Private Sub BCheckEditNeexportovatRocne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeexportovatRocne.CheckedChanged
        Me.BCheckedComboBoxEditRoky.Enabled = Not BCheckEditNeexportovatRocne.Checked
    End Sub

End Class
