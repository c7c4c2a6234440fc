' Lists a mailing's recipient addresses in a grid panel, lets the user add them from distribution
' lists, and sends the mailing to the selected or all addresses. Sending from the dialog packs the
' selected address Oids and runs them on the parent form's BackgroundWorker. Scheduled sending
' instead gathers every unsent address of mailings flagged OdoslatHromadneNeskor. Both paths end
' in SendMailingMailings, which merges the template for each address in its own UnitOfWork and
' writes the result back. In classic mode the owning mailing is re-read from the parent panel's
' focused row before each action, so ParentObject always matches what the user sees.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Base
Imports System.IO

Public Class uPanelGridMailingZoznam

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Systemove.IsDesignMode Then Exit Sub

        ' The generic new, edit, delete and copy buttons are hidden because rows are added only
        ' from distribution lists and removed with the panel's own button.
        Me.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Places this panel's mailing toolbar items onto the host's main bar, passing 1 as the
        ' position argument.
        Me.PridajPolozkyNaHlavnyBar(Me.BarMailingZoznam, 1)


    End Sub

    Private Sub uPanelGridPosta_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Systemove.IsDesignMode Then Exit Sub

    End Sub

    Private Sub BarButtonPridatAdresátov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPridatAdresátov.ItemClick
        Mailingy.PridatAdresatov(Me)
    End Sub

    Private Sub BarButtonItemPridatZdistZoznamu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPridatZdistZoznamu.ItemClick

        ' In classic mode the owning mailing is taken from the parent grid's focused row so new
        ' addresses attach to that mailing.
        If Rezim = ePanelRezim.Clasicky Then ParentObject = ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, GridView).FocusedRowHandle)

        Dim vForm As Fw.Win.frmVyberZGridu

        vForm = New Fw.Win.frmVyberZGridu(GetType(tDistribucnyZoznam), Uow, oAplikaciaWin, Nothing, Nothing, 0D)

        vForm.Text = MLString.ml_string(2442, "Výber e-mailových adries z distribučného zoznamu:")

        vForm.UPanelGridVyber.BarButtonItemVyber1.Caption = MLString.ml_string(2322, My.Resources.Pro_Mailingy_VybratOznacene)

        ' Checkbox row selection lets the user pick several distribution lists at once; the
        ' selected row handles are read back after OK.
        vForm.UPanelGridVyber.CheckBoxRowSelect = True

        Dim lahodnota As Integer()

        Select Case vForm.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                ' Each selected handle is resolved to its tDistribucnyZoznam, and all its contacts
                ' are added before a single commit, so one reload shows every added list.
                lahodnota = vForm.UPanelGridVyber.GridView.GetSelectedRows
                If lahodnota Is Nothing Then Exit Sub
                For Each i1 As Integer In lahodnota
                    Dim vDistZoznam As tDistribucnyZoznam
                    vDistZoznam = vForm.UPanelGridVyber.GridView.GetRow(i1)
                    PridajAdresyDistZoznamu(vDistZoznam)
                Next
                ' Only classic mode commits and reloads here; in the other mode the addresses stay
                ' in the grid's data source and are saved by whoever owns that unit of work.
                If Rezim = ePanelRezim.Clasicky Then
                    Uow.CommitChanges()
                    GridView.DataSource.Reload()
                End If

            Case System.Windows.Forms.DialogResult.Cancel
                Exit Sub
        End Select

        vForm.Dispose()

    End Sub

    ''' <summary>
    ''' Writes every contact of one distribution list into the current mailing's address list
    ''' through Mailingy.ZapisAdresuDoZoznamu.
    ''' </summary>
    Private Sub PridajAdresyDistZoznamu(lDistZoznam As tDistribucnyZoznam)

        Dim vAdresat As tDistribucnyZoznamMail

        For Each vAdresat In lDistZoznam.ZoznamMailov

            If Rezim = ePanelRezim.Clasicky Then
                ' Classic mode targets a collection over the parent mailing's ZoznamMailov in this
                ' panel's Uow; otherwise the grid's own data source is the target.
                Mailingy.ZapisAdresuDoZoznamu(Me, vAdresat.MailKontakt, New XPCollectionSun(Of tMailZoznam)(Uow, CType(ParentObject, tMailing).ZoznamMailov))
            Else
                Mailingy.ZapisAdresuDoZoznamu(Me, vAdresat.MailKontakt, GridControl.DataSource)
            End If

        Next

    End Sub

    Private Sub BarButtonOdobratAdresatov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonOdobratAdresatov.ItemClick
        Vymaz()
    End Sub

    Private Sub BarButtonVsetkym_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVsetkym.ItemClick
        ' Selecting all rows first means the send path, which reads only selected rows, covers
        ' every address in the grid.
        GridView.SelectAll()
        PoslatMailing(ePoslatMailing.Vsetkym)
    End Sub

    Private Sub BarButtonOznacenym_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonOznacenym.ItemClick
        PoslatMailing(ePoslatMailing.Oznacenym)
    End Sub

    ''' <summary>
    ''' Iniciuje odosielanie mailingu. Ak sa iniciuje odosielanie dialógom, spadne do vlákna, ak kódom v aplikácii, môže zapnúť vlákno svojim spôsobom
    ''' </summary>
    ''' <param name="komu">Hovorí, či sa má odoslať len na vybraté riadky, alebo na všetky adresy mailingu</param>
    ''' <remarks></remarks>
    Private Sub PoslatMailing(komu As ePoslatMailing)

        ' With nothing selected there is nothing to send, and no confirmation is shown.
        If GridView.SelectedRowsCount = 0 Then Exit Sub

        If Rezim = ePanelRezim.Clasicky Then ParentObject = ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, GridView).FocusedRowHandle)

        ' The template file must exist unless the mailing has MailNeplaticom set, in which case
        ' the check is skipped.
        If Not CType(ParentObject, tMailing).MailNeplaticom Then
            If Not My.Computer.FileSystem.FileExists(CType(ParentObject, tMailing).Sablona) Then
                Fw.Win.Info.Zakaz(New String() {MLString.ml_string(2443, "Nemôžem odoslať e-mail, neexistuje šablóna...")})
                Exit Sub
            End If
        End If

        Dim otazka As String

        If komu = ePoslatMailing.Oznacenym Then
            otazka = MLString.ml_string(2444, "Skutočne odoslať mailing na označené adresy?")
        Else
            otazka = MLString.ml_string(2445, "Skutočne odoslať mailing na všetky adresy?")
        End If

        ' A "no" answer stops here; on "yes" control passes to the parent form, which runs the
        ' send on another thread.
        If Fw.Win.Info.Yn(New String() {otazka}) Then

        Else

            Exit Sub

        End If

        ' ParentForm MUSÍ byť GridMailing, TADY SE ROZCVRNE NOVÉ VLÁKNO
        CType(Me.ParentForm, GridMailing).StartSending(komu)


    End Sub

    ''' <summary>
    ''' Collects the Oids of the selected grid rows and starts the worker with them; Oids rather
    ''' than row objects are passed because the worker loads each address in its own UnitOfWork.
    ''' </summary>
    Public Sub SendMailingMail(komu As Integer, worker As System.ComponentModel.BackgroundWorker)

        If Rezim = ePanelRezim.Clasicky Then ParentObject = ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, GridView).FocusedRowHandle)

        Dim lahodnota As Integer() = GridView.GetSelectedRows

        Dim strMessage As String

        ' Each selected row must be an XPObjectObneDor so that its Oid can be read.
        Dim FocusedDataObjects As List(Of Guid) = New List(Of Guid)
        For i As Integer = 0 To GridView.GetSelectedRows.Length - 1
            FocusedDataObjects.Add(CType(GridView.GetRow(GridView.GetSelectedRows(i)), XPObjectObneDor).Oid)
        Next

        strMessage = String.Empty

        Dim pomddd As MailingParams = New MailingParams
        pomddd.FocusedDataObjects = FocusedDataObjects
        pomddd.oAplikaciaData = oAplikaciaData
        pomddd.akoSaposiela = komu
        pomddd.celkPocet = FocusedDataObjects.Count
        pomddd.PriebehPosielania = String.Empty

        ' If the worker is already busy the request is dropped silently and nothing is queued.
        If Not worker.IsBusy Then worker.RunWorkerAsync(pomddd)

    End Sub

    ''' <summary>
    ''' Scheduled entry point: opens its own UnitOfWork, gathers the pending addresses of every
    ''' mailing marked for later bulk sending, and sends them with no worker, so no progress is
    ''' reported and no cancellation is checked.
    ''' </summary>
    Public Shared Sub SendMailingMailWithStart(komu As Integer, oAplikaciaData As AplikaciaData, ByRef odpoved As String)

        Dim uow = New UnitOfWorkEcoSun(oAplikaciaData)

        Dim col As New XPCollectionSun(uow, GetType(tMailing), CriteriaOperator.Parse("OdoslatHromadneNeskor = ?", True))

        Dim FocusedDataObjects As List(Of Guid) = New List(Of Guid)

        Dim mailingDocount As Integer = 0
        Dim jeAdresata As Boolean = False
        Dim docount As Integer = 0

        For Each mailing As tMailing In col
            mailingDocount += 1
            docount = 0
            For Each adresa As tMailZoznam In mailing.ZoznamMailov
                ' Addresses already sent or left as drafts are skipped, so a rerun only retries
                ' addresses that are unsent or failed.
                If adresa.Stav <> EnumStavMailingu.Odoslané AndAlso Not adresa.Stav = EnumStavMailingu.Koncept Then
                    FocusedDataObjects.Add(adresa.Oid)
                    docount += 1
                End If
            Next
            ' mailingDocount ends as the number of mailings with at least one pending address; for
            ' example, three flagged mailings where one has only sent addresses give 2.
            If docount = 0 Then mailingDocount = mailingDocount - 1
        Next

        ' Sending is skipped entirely when no flagged mailing has a pending address.
        If mailingDocount > 0 Then SendMailingMailings(FocusedDataObjects, oAplikaciaData, 1, mailingDocount, Nothing, odpoved)

    End Sub

    ''' <summary>
    ''' Reacts on mouse release over the OdoslatHromadneNeskor cell and passes the value read from
    ''' that cell to oznacPoslatOffline.
    ''' </summary>
    Private Sub GridView_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView.MouseUp
        Dim hi As GridHitInfo = CType(sender, GridView).CalcHitInfo(New Point(e.X, e.Y))
        If hi.InRowCell AndAlso hi.Column.FieldName.Equals("OdoslatHromadneNeskor") Then
            Dim selected As Boolean = CBool(CType(sender, GridView).GetRowCellValue(hi.RowHandle, hi.Column))
            oznacPoslatOffline(selected, Me)
        End If
    End Sub

    ''' <summary>
    ''' Writes the negation of the passed value into OdoslatHromadneNeskor and commits at once, so
    ''' the flag is saved without a separate save action.
    ''' </summary>
    Public Shared Sub oznacPoslatOffline(dokoncene As Boolean, UpanelGrid1 As Fw.Win.uPanelGrid)

        Dim Focusedxpo As Fw.Data.XPObjectObneDor
        Dim OldRowHandle As Integer = UpanelGrid1.GridView.FocusedRowHandle

        ' With more than one selected row the same new value is written to all of them and the
        ' whole view is refreshed; otherwise only the focused row changes and only its row is
        ' redrawn.
        If UpanelGrid1.GridView.GetSelectedRows.Length > 1 Then
            For i As Integer = 0 To UpanelGrid1.GridView.GetSelectedRows.Length - 1
                Focusedxpo = CType(UpanelGrid1.GridView.GetRow(UpanelGrid1.GridView.GetSelectedRows(i)), Fw.Data.XPObjectObneDor)
                Focusedxpo.SetMemberValue("OdoslatHromadneNeskor", Not dokoncene)
            Next
            UpanelGrid1.Uow.CommitChanges()
            UpanelGrid1.GridView.RefreshData()
        Else
            Focusedxpo = CType(UpanelGrid1.GridView.GetRow(UpanelGrid1.GridView.FocusedRowHandle), Fw.Data.XPObjectObneDor)
            Focusedxpo.SetMemberValue("OdoslatHromadneNeskor", Not dokoncene)
            UpanelGrid1.Uow.CommitChanges()
            UpanelGrid1.GridView.RefreshRow(OldRowHandle)
        End If

    End Sub

    ''' <summary>
    ''' Sends one message per address Oid, loading each address in a fresh UnitOfWork and committing
    ''' after each one, so a failure or cancellation never rolls back addresses already processed.
    ''' </summary>
    Public Shared Sub SendMailingMailings(FocusedDataObjects As List(Of Guid),
                                              oAplikaciaData As AplikaciaData,
                                              akoSaposiela As Integer,
                                              celkPocet As Integer,
                                              worker As Object,
                                              ByRef PriebehPosielania As String)

        Dim pocetVsetkych As Integer = FocusedDataObjects.Count
        Dim pocetSkutocne As Integer = 0
        Dim pocetPoriadie As Integer = 0
        Dim idMailZaznamu As Guid = Guid.Empty

        Dim strMessage As String = String.Empty

        Dim jeKoncept As Boolean = False

        ' An empty list returns before timers are suspended, so no resume is needed.
        If pocetVsetkych = 0 Then Exit Sub

        Dim nastUzivatel As tNastaveniaEcoSunUzivatel = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel
        Dim nastGlobal As tNastaveniaEcoSunGlobal = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        Dim spol As eMailySposobOdoslania = MailySposobOdoslaniaHelper.VratSposobMailingu(nastUzivatel.MailingSposob)
        ' The effective sending method is resolved from the user's mailing method, the shared mail
        ' setting, the user and system methods and the global web method.
        Dim spolocnySposob As eMailySposobOdoslania = MailySposobOdoslaniaHelper.VratSposob(spol, nastUzivatel.SpolocneMailNastavenie, nastUzivatel.MailySposob, nastGlobal.WebMailySposob, nastUzivatel.MailySposobSys)
        Dim novyOutlook As Boolean = MailySposobOdoslaniaHelper.JeNovyOutlook(spolocnySposob)

        ' New Outlook only produces drafts that must be sent by hand, so any send type other than
        ' Nic is refused and the reason is appended to the progress text.
        If novyOutlook AndAlso akoSaposiela <> ePoslatMailing.Nic Then
            PriebehPosielania &= "Nový Outlook vyžaduje ručné odoslanie konceptov. Naplánovaný mailing vyžaduje automatický spôsob odoslania." & vbCrLf
            Return
        End If

        Dim htmlTextZoSablony As String = String.Empty
        Dim txtTextZoSablony As String = String.Empty
        Dim pravdaNepravda As (Boolean, String)
        ' Attachment cache keyed by mailing Oid, living only for this call, so each mailing's
        ' attachments are written to temp once even when many addresses share it.
        Dim prilohyMailingu As Dictionary(Of Guid, FileInfo()) = New Dictionary(Of Guid, FileInfo())
        Dim dSessionMaxPocetBezPauzy As Integer = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.MailingDavkaPocet
        Dim dSessionPauzaSekundy As Integer = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.MailingDavkaPauza
        Dim dSessionPocetBezPauzy As Integer = 0

        ' Timers belong to the main form, so when called from the worker thread the suspend is
        ' marshalled to the UI thread through Invoke.
        If AplikaciaWin.MainForm.InvokeRequired Then
            AplikaciaWin.MainForm.Invoke(Sub() AplikaciaWin.MainForm.SuspendTimers())
        Else
            AplikaciaWin.MainForm.SuspendTimers()
        End If

        For Each idMail As Guid In FocusedDataObjects

            ' The counter rises before the address is loaded, so a missing or skipped address
            ' still moves the progress forward.
            pocetSkutocne += 1
            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)

                Dim adresa As tMailZoznam = uow.GetObjectByKey(Of tMailZoznam)(idMail)
                If adresa Is Nothing Then Continue For
                Dim adresatStr As String = If(adresa.MailKontakt Is Nothing,
                                              MLString.ml_string(2446, "(prázdna adresa)"),
                                              CType(adresa, tMailZoznam).MailKontakt.Cislo)

                ' Percentage of progress; for example address 3 of 8 gives 3/8*100 = 37.5, which
                ' the conversion to Integer rounds to 38.
                pocetPoriadie = CType((pocetSkutocne / pocetVsetkych) * 100, Integer)

                If TypeOf (worker) Is System.ComponentModel.BackgroundWorker Then
                    If CType(worker, System.ComponentModel.BackgroundWorker).CancellationPending Then
                        Exit For
                    Else
                        ' Progress carries the current count, the total and the recipient text, so
                        ' the UI can show "3/8" together with the address.
                        CType(worker, System.ComponentModel.BackgroundWorker).ReportProgress(pocetPoriadie, New Object() {pocetSkutocne, pocetVsetkych, adresatStr})
                        If adresa?.MailKontakt Is Nothing Then
                            Continue For
                        End If
                    End If
                ElseIf TypeOf (worker) Is System.Windows.Forms.NotifyIcon Then
                    ' For a tray icon the running log grows by one line per address, and the
                    ' balloon shows the current line followed by the whole log.
                    strMessage = String.Format("{0} na {1} ({2}/{3})", adresa.Mailing.Popis, adresatStr, pocetSkutocne, pocetVsetkych)
                    PriebehPosielania = String.Format("{0}{1}{2}{1}", PriebehPosielania, vbCrLf, strMessage)
                    strMessage = String.Format("{0}{1}{1}{2}", strMessage, vbCrLf, PriebehPosielania)
                    With CType(worker, System.Windows.Forms.NotifyIcon)
                        .ShowBalloonTip(60, MLString.ml_string(2542, " Posielanie mailingov"), strMessage, System.Windows.Forms.ToolTipIcon.Info)
                    End With
                End If

                'nasleduje tvorba konkretneho uoz dana adresu s adresatom
                If adresa.Mailing.TypSablony = eTypSablonyMailingu.DOCX OrElse adresa.Mailing.TypSablony = eTypSablonyMailingu.HTML Then

                    ' A one-item collection in the address's own session gives the merge exactly
                    ' this recipient's data.
                    Dim pomXPCollection As New XPCollectionSun(adresa.Session, GetType(tMailZoznam), False)
                    pomXPCollection.Add(adresa)

                    Dim okopirovanySubor As String

                    If adresa.Mailing.TypSablony = eTypSablonyMailingu.DOCX Then
                        okopirovanySubor = MailyMerge.Jeden(adresa.oAplikaciaData, pomXPCollection, adresa.Mailing.Sablona, False, False)
                    Else
                        okopirovanySubor = MailyMerge.JedenHTML(adresa.oAplikaciaData, pomXPCollection, adresa.Mailing.Sablona)
                    End If

                    Try
                        Try
                            Dim prilohy As FileInfo() = VratPrilohyMailingu(adresa.Mailing, prilohyMailingu)
                            ' The merged output is sent as the HTML body to the contact's address,
                            ' with the mailing's subject and the cached attachments.
                            pravdaNepravda = MailyEcoSun.PosliMailingVratVysledok(True, adresa.MailKontakt.Cislo, String.Empty, String.Empty, adresa.Mailing.Predmet, okopirovanySubor, eMailyFormatTela.HTML, spolocnySposob, prilohy)
                            ZapisVysledokMailingu(adresa, pravdaNepravda, novyOutlook)
                        Catch ex As Exception
                            ' Any exception marks the address as failed; the message, plus any
                            ' inner message, is cut to the maximum stored length of PopisStavu.
                            adresa.Stav = EnumStavMailingu.Chyba
                            adresa.PopisStavu = Strings.Left(ex.Message, adresa.oAplikaciaData.GetMaxPropertySize(GetType(tMailZoznam), "PopisStavu", False))
                            If ex.InnerException IsNot Nothing Then
                                adresa.PopisStavu = Strings.Left(String.Format("{0} ({1})", adresa.PopisStavu, ex.InnerException.Message), adresa.oAplikaciaData.GetMaxPropertySize(GetType(tMailZoznam), "PopisStavu", False))
                            End If

                        End Try
                    Finally
                        ' The finally block runs after success and failure alike, so every
                        ' attempted address is saved and committed with its status; the send date
                        ' is stamped only when not using new Outlook, because a draft is not yet
                        ' sent.
                        If Not novyOutlook Then
                            adresa.DatumOdoslania = Now
                        End If
                        adresa.Save()
                        PriebehPosielania = String.Format("{0}{1}{2}", PriebehPosielania, adresa.PopisStavu, vbCrLf)
                        CType(adresa.Session, UnitOfWorkSun).CommitChanges()
                        okopirovanySubor = Nothing
                        adresa = Nothing
                    End Try

                End If

                ' Batching applies only when both the batch size and the pause are nonzero; for
                ' example 50 and 10 make the loop sleep 10 seconds after every 50 addresses that
                ' reach this point.
                If dSessionMaxPocetBezPauzy AndAlso dSessionPauzaSekundy Then ' pokial je neco hodnotne

                    dSessionPocetBezPauzy += 1
                    If dSessionPocetBezPauzy = dSessionMaxPocetBezPauzy Then
                        Threading.Thread.Sleep(dSessionPauzaSekundy * 1000)
                        dSessionPocetBezPauzy = 0
                    End If

                End If

            End Using

        Next

        ' Timers are resumed on the UI thread once the loop ends, including after a cancellation
        ' exits it.
        If AplikaciaWin.MainForm.InvokeRequired Then
            AplikaciaWin.MainForm.Invoke(Sub() AplikaciaWin.MainForm.ResumeTimers())
        Else
            AplikaciaWin.MainForm.ResumeTimers()
        End If

        FocusedDataObjects = Nothing

    End Sub

    ''' <summary>
    ''' Zapíše výsledok odoslania mailingu do záznamu adresy mailingu.
    ''' </summary>
    ''' <param name="adresa">tMailZoznam záznam, ktorý sa aktualizuje.</param>
    ''' <param name="vysledok">(Boolean, String): True = odoslané, False = chyba; String = popis stavu.</param>
    ''' <param name="jeKoncept">True ak je nový Outlook (koncept); False pri klasickom Outlooku.</param>
    Friend Shared Sub ZapisVysledokMailingu(adresa As tMailZoznam, vysledok As (Boolean, String), jeKoncept As Boolean)
        ' On success new Outlook records a draft awaiting manual confirmation and otherwise
        ' records a sent state with "OK"; on failure the returned text is truncated to the
        ' column's maximum size.
        If vysledok.Item1 Then
            adresa.Stav = If(jeKoncept, EnumStavMailingu.Koncept, EnumStavMailingu.Odoslané)
            adresa.PopisStavu = If(jeKoncept, "Koncept odovzdaný novému Outlooku; odoslanie potvrďte v Outlooku.", "OK")
        Else
            adresa.Stav = EnumStavMailingu.Chyba
            adresa.PopisStavu = Strings.Left(vysledok.Item2, adresa.oAplikaciaData.GetMaxPropertySize(GetType(tMailZoznam), "PopisStavu", False))
        End If
    End Sub

    ''' <summary>
    ''' Načíta prílohy mailingu, pričom použije mailingový cache pre ušetrenie DB.
    ''' Prílohy adresa.Mailing.Prilohy je načítané na server, takže táto opakovaná akcia trvá, ak je ich viacej.
    ''' </summary>
    ''' <param name="mailing">tMailing mailing v ktorom sa nachádzajú prílohy.</param>
    ''' <param name="cache">Slovník mailing_oid -> FileInfo pre uloženie medzihodnôt.</param>
    Friend Shared Function VratPrilohyMailingu(mailing As tMailing, cache As Dictionary(Of Guid, FileInfo())) As FileInfo()
        Dim prilohy As FileInfo() = Nothing
        ' On a cache miss each attachment is saved to a temp file once and the resulting FileInfo
        ' array is reused for every later address of the same mailing.
        If Not cache.TryGetValue(mailing.Oid, prilohy) Then
            prilohy = mailing.Prilohy.Cast(Of tPriloha)().Select(Function(p) p.UlozSuborDoTemp).ToArray
            cache.Add(mailing.Oid, prilohy)
        End If
        Return prilohy
    End Function

    Private Sub BarButtonPrehladSablony_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrehladSablony.ItemClick

        ' Previews the merged template for the focused address only; with no focused row nothing
        ' happens.
        Dim docount As tMailZoznam = CType(GridControl.MainView.GetRow(CType(GridControl.MainView, GridView).FocusedRowHandle), tMailZoznam)
        If docount Is Nothing Then Exit Sub

        If Rezim = ePanelRezim.Clasicky Then ParentObject = ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, GridView).FocusedRowHandle)

        Dim mailing As tMailing = CType(ParentObject, tMailing)

        ' Only DOCX templates open in the rich editor; other template types have no preview here.
        If mailing.TypSablony = eTypSablonyMailingu.DOCX Then

            Using frmEditor = New RichEditor(mailing.Sablona, oAplikaciaData, False, Me)
                ' A non-loading collection holding just the focused address makes the editor merge
                ' only that recipient when ShowMerged is set.
                Dim xpcAdresa As XPCollectionSun(Of tMailZoznam) = New XPCollectionSun(Of tMailZoznam)(Uow, False)
                xpcAdresa.Add(docount)
                frmEditor.xpc = xpcAdresa
                frmEditor.ShowMerged = True
                frmEditor.ShowDialog()
            End Using


        End If

    End Sub

End Class
