' Runs a database backup from a form, with two follow-up steps: compressing the result and
' optionally zipping the settings and attachment folders. Each editor binds to fields of the
' backup record in the collection held by the SunZaloha helper, and closing the form saves those
' fields through UlozParametre. For SQLite the backup is awaited directly; for other engines
' SunZaloha starts it and BTimer2 polls until SunZaloha.cakaciSubor no longer exists. The
' remaining steps then run through SpustiZvysokKoduZTimeru. BTimer1 can count down ten seconds,
' then start the backup and later close the form.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class FormZalohovanie
    Private lSunZaloha As SunZaloha
    Private EditCollection As ObneDor.Fw.Data.XPCollectionSun
    Private editobject As ObneDor.Fw.Data.tZalohovanie
    Private oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' When True, the form counts down and starts the backup by itself, then counts down again and
    ''' closes once the backup finishes.
    ''' </summary>
    Dim startzTimerom As Boolean
    Dim stojim As Boolean = False
    Dim autozaloha As Boolean = False
    Dim mozemzalohovat As Boolean = False
    Dim casStrat As Date
    Dim casStratPOm As Date
    ''' <summary>
    ''' Selects the work done once the database dump ends: 1 runs the whole sequence in
    ''' ZvysokZalohovania, 2 only compresses the database; 0 until a button sets it.
    ''' </summary>
    Dim AkoPustit As Integer = 0
    Public VysledokZalohovaniaJeTu As String = ""
    Public LogPriebehu As String
    ''' <summary>
    ''' Switches the BTimer1 countdown from clicking btnZalohovat (False) to clicking btnKoniec
    ''' (True).
    ''' </summary>
    Dim KoncimOKno As Boolean = False
    ''' <summary>
    ''' Countdown length in BTimer1 ticks; pocetsekund counts ticks done, so the button shows
    ''' zaKolkosekund minus pocetsekund, e.g. 10 - 3 = "7".
    ''' </summary>
    Dim zaKolkosekund As Integer = 10
    Dim pocetsekund As Integer = 0
    ''' <summary>
    ''' Position of the bouncing progress animation; idemTam holds its direction, True meaning
    ''' upward.
    ''' </summary>
    Dim pozicisa As Integer = 0
    Dim idemTam As Boolean = True
    Dim MozemIstDalej As Boolean = False
    ''' <summary>
    ''' True while the awaited SQLite backup is running; FormClosing refuses to close the form
    ''' during that time.
    ''' </summary>
    Dim zalohujemSQLite As Boolean
    ''' <summary>
    ''' The wiring order matters: SunZaloha needs the progress bar and time label before it works,
    ''' and the bindings need InitializeComponent to have created the editors.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lstartzTimerom As Boolean, Optional ByVal lautozaloha As Boolean = False)
        MyBase.New(lAplikaciaWin)
        startzTimerom = lstartzTimerom
        autozaloha = lautozaloha
        ' This call is required by the designer.
        InitializeComponent()


        lSunZaloha = New SunZaloha(lAplikaciaWin)
        lSunZaloha.KdeJeProgres = Me.ProgressBarControl1
        lSunZaloha.BLabelCas = Me.BLabelCas
        oAplikaciaWin = lAplikaciaWin
        ' Add any initialization after the InitializeComponent() call.

        editobject = lSunZaloha.dtZalohovanie
        EditCollection = lSunZaloha.lxpcollzaloha

        ' Clears the password flag when no password is stored, so the checkbox does not open
        ' checked with nothing to use.
        If String.IsNullOrEmpty(editobject.Heslo) Then
            editobject.PouzitHeslo = False
        End If
        ' Each binding uses OnValidation, so an editor's value reaches the record only when that
        ' editor validates, not on every keystroke.
        Me.BButtonEditAdresarEcoSunVFP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "DirZalohy", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))

        Me.BTextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "PoslednaZalohaCesta", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))
        Me.BTextEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "PoslednaZaloha", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))

        Me.BCheckEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "BezAuditLog", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))
        Me.BCheckEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "BezTabPriloh", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))
        Me.BCheckEdit3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "ZalohuNastaveniaApp", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))
        Me.BCheckEdit4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "ZalohujPrilohyDir", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))

        Me.BCheckEdit5.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "PouzitHeslo", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))
        Me.BTextEdit3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.EditCollection, "Heslo", True,
                                  System.Windows.Forms.DataSourceUpdateMode.OnValidation))

        ' The attachment-folder option applies only to directory storage. If that directory is
        ' missing, the checkbox and button keep their designer state.
        If Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.PrilohyUloziskoTyp = eUloziskoTyp.Adresar Then
            If My.Computer.FileSystem.DirectoryExists(Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.PrilohyUloziskoAdresar) Then
                Me.BLabel1.Text = Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.PrilohyUloziskoAdresar
                Me.BCheckEdit4.Enabled = True
                Me.SimpleButton3.Enabled = True
            End If
        Else
            Me.BCheckEdit4.Enabled = False
            Me.SimpleButton3.Enabled = False
        End If

        Me.BLabel2.Text = lSunZaloha.DajTypDatabazy

        ' The Then branch is empty, so PostgreSQL keeps every option. Any other engine disables
        ' the two table-exclusion boxes and sets all four option boxes to False.
        If lSunZaloha.crmdata.SQLType = eSQLEngineType.PostgreSQL Then
        Else
            Me.BCheckEdit1.Enabled = False
            Me.BCheckEdit2.Enabled = False
            Me.BCheckEdit1.EditValue = False
            Me.BCheckEdit2.EditValue = False
            Me.BCheckEdit3.EditValue = False
            Me.BCheckEdit4.EditValue = False
        End If

        ' Sets the password editor's initial state from the bound checkbox. After this,
        ' BCheckEdit5_CheckedChanged keeps it in step.
        If BCheckEdit5.Checked Then
            Me.BTextEdit3.Enabled = True
        Else
            Me.BTextEdit3.Enabled = False
        End If

        ' Runs last, so the permission check can disable the controls that the engine and storage
        ' checks above had enabled.
        Me.SkontrolujCestu()

    End Sub

    ''' <summary>
    ''' Builds a semicolon list of tables to leave out of the dump. With both boxes checked the list
    ''' is "tauditlog;tprilohabase"; with only the second it is "tprilohabase"; with neither it is
    ''' empty.
    ''' </summary>
    Private Sub NastavTabulkyBez()
        Dim lbezTabulky As String = String.Empty
        If BCheckEdit1.Checked Then lbezTabulky = "tauditlog"
        If BCheckEdit2.Checked Then lbezTabulky = lbezTabulky + IIf(Not String.IsNullOrEmpty(lbezTabulky), ";", "").ToString + "tprilohabase"
        lSunZaloha.NechceneTabulky(lbezTabulky)
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles btnKoniec.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refuses to close while the SQLite backup is awaited, because its Finally block still touches
    ''' the form; any other close saves the bound options.
    ''' </summary>
    Private Sub FormZalohovanie_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If zalohujemSQLite = True Then
            e.Cancel = True
            Exit Sub
        End If
        lSunZaloha.UlozParametre()
    End Sub


    ''' <summary>
    ''' Recomputes the target folder and shows SunZaloha's error texts. It then applies permissions,
    ''' which is the only place mozemzalohovat can become True.
    ''' </summary>
    Private Sub SkontrolujCestu()
        lSunZaloha.DajVyslCestuZalohy()
        Me.BTextEditNazov.EditValue = lSunZaloha.VyslednyDirectory

        Me.btnZalohovat.Enabled = lSunZaloha.OkDirectory
        Me.btnZalohovat.Enabled = lSunZaloha.PodporujeZalohu
        Me.BLabelInfo.ForeColor = Color.Red
        Me.BLabelInfo.Text = lSunZaloha.dovodChyby + "   " + lSunZaloha.dovodChybyDatabaze

        ' A user without a "Zalohovanie" entry skips this block, so mozemzalohovat stays False and
        ' FormZalohovanie_Load never starts the countdown.
        If Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel.AktualneOpravnenia.ContainsKey("Zalohovanie") Then
            If lSunZaloha.PodporujeZalohu = False Then
                Me.BLabelInfo.Text = My.Resources.Nepodporovaný_typ_databázy_pre
            End If

            Me.mozemzalohovat = False
            ' User and system administrators may always back up; anyone else is refused only when
            ' the access level is Ziadny.
            Select Case CType(Me.oAplikaciaWin.AplikaciaData.IsAdmin, eTypOpravneniaAdministrator)
                Case eTypOpravneniaAdministrator.UserAdmin, eTypOpravneniaAdministrator.SytemAdmin
                    Me.mozemzalohovat = True
                Case Else
                    If Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel.AktualneOpravnenia.Item("Zalohovanie").Pristup = ePristup.Ziadny Then
                        Me.mozemzalohovat = False
                    Else
                        Me.mozemzalohovat = True
                    End If
            End Select

            If Me.mozemzalohovat = False Then
                Me.BButtonEditAdresarEcoSunVFP.Enabled = False
                Me.BLabelInfo.Text = My.Resources.Nemáte_oprávnenie_na_zálohovan
                Me.btnZalohovat.Enabled = False
                Me.SimpleButton3.Enabled = False
                Me.SimpleButton1.Enabled = False
                Me.SimpleButton2.Enabled = False
                Me.BTextEdit3.Enabled = False
                Me.BCheckEdit4.Enabled = False
                Me.BCheckEdit1.Enabled = False
                Me.BCheckEdit2.Enabled = False
                Me.BCheckEdit3.Enabled = False
                Me.BCheckEdit4.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens a folder picker. When no path is preselected, the picker starts at SunZaloha's current
    ''' path; the chosen folder goes into the editor, and its Validated handler stores it.
    ''' </summary>
    Private Sub BButtonEditAdresarEcoSunVFP_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresarEcoSunVFP.ButtonClick
        Dim fbd As FolderBrowserDialog
        Dim res As DialogResult
        fbd = New FolderBrowserDialog
        fbd.RootFolder = System.Environment.SpecialFolder.MyComputer
        If String.IsNullOrEmpty(fbd.SelectedPath) Then
            fbd.SelectedPath = lSunZaloha.momentalnacesta()
        Else
            fbd.SelectedPath = Me.BButtonEditAdresarEcoSunVFP.Text
        End If

        res = fbd.ShowDialog()
        If res = System.Windows.Forms.DialogResult.OK Then
            Me.BButtonEditAdresarEcoSunVFP.Text = fbd.SelectedPath
        End If

    End Sub


    ' Úprava editu.
    '
    ' Params: coPridaj:Text.
    ' Returns: ---.
    Private Sub pridajText(ByVal coPridaj As String)
        Me.BMemoEdit1.Text = Me.BMemoEdit1.Text + coPridaj + vbCrLf
    End Sub

    ''' <summary>
    ''' Formats the time since the given moment as hours, minutes and seconds, e.g. 3725 seconds
    ''' gives "01:02:05". The "hh" specifier shows only the hour component, so whole days are not
    ''' shown.
    ''' </summary>
    Public Shared Function dajRozdiel(ByVal casStratPOm As Date) As String

        Return (Now - casStratPOm).ToString("hh\:mm\:ss")
    End Function

    ''' <summary>
    ''' Resets the log, the memo and the progress bar before any of the four backup actions, and
    ''' shows the given text in blue.
    ''' </summary>
    Private Sub NastavPripravu(cotext As String)
        LogPriebehu = ""
        Me.BMemoEdit1.Text = ""
        Me.BLabelInfo.ForeColor = Color.Blue
        Me.BLabelInfo.Text = cotext
        pridajText("")
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Position = 0
    End Sub

    ''' <summary>
    ''' Starts the full backup. Holding Ctrl while clicking passes True down to SunZaloha's start
    ''' call.
    ''' </summary>
    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles btnZalohovat.Click
        ' The taskbar shows an indeterminate state until ZvysokZalohovania or the SQLite Finally
        ' block sets it back to Normal.
        Me.oTaskbarAssistant.ProgressMode = DevExpress.Utils.Taskbar.Core.TaskbarButtonProgressMode.Indeterminate
        Me.ProgressBarControl1.Properties.ShowTitle = False
        Me.ProgressBarControl1.Position = 0
        Me.btnZalohovat.Text = My.Resources.Zálohovať
        Me.BTimer1.Enabled = False
        Me.LayoutControlItem16.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BTimer2.Enabled = True
        ' Draws the first animation frame at once instead of waiting for the first BTimer2 tick.
        Me.BTimer2_Tickcke()
        Me.btnZalohovat.Enabled = False
        Me.KoncimOKno = False

        Me.casStrat = Now
        Me.casStratPOm = Now
        Dim ele As Boolean = False
        If ModifierKeys.HasFlag(Keys.Control) Then
            ele = True
        Else
            ele = False
        End If

        NastavPripravu(My.Resources.Prebieha_záloha_dát)
        ' Must be set before ZalohujDB, because both ZalohujDB and the completion dispatch read
        ' it.
        AkoPustit = 1
        ZalohujDB(ele)

    End Sub

    ''' <summary>
    ''' Runs after the database dump finishes: it compresses the dump, optionally zips the settings
    ''' and attachment folders, writes the info file, and records the time of the last backup.
    ''' </summary>
    Private Sub ZvysokZalohovania()
        Me.ProgressBarControl1.Position = 0
        ZalohujDB2()

        If editobject.ZalohuNastaveniaApp Then
            ZalohujNastavenia()
        End If
        If editobject.ZalohujPrilohyDir Then
            ZalohujPrilohy()
        End If

        ' Refreshes the target folder after all the zips are written, so the name field shows the
        ' folder that was actually used.
        lSunZaloha.VyrobInfoSubor()
        lSunZaloha.DajVyslCestuZalohy()
        Me.BTextEditNazov.EditValue = lSunZaloha.VyslednyDirectory
        editobject.PoslednaZaloha = Now
        Dim roz As TimeSpan
        roz = editobject.PoslednaZaloha - casStrat
        Me.BLabelInfo.Text = My.Resources.Zálohovanie_dokončené
        Me.BLabelInfo.ForeColor = Color.Black

        System.Windows.Forms.Application.DoEvents()
        Me.casStratPOm = Now
        pridajText(String.Format(My.Resources._0_Zálohovanie_dokončené, Now.ToLongTimeString))
        pridajText(My.Resources.Trvanie_zálohy + dajRozdiel(casStrat))
        ' In timer mode the countdown restarts from 0 with KoncimOKno set, so after ten ticks
        ' BTimer1 clicks btnKoniec and the form closes.
        If startzTimerom Then
            NastavButton()
            BTimer1.Enabled = True
            Me.LayoutControlItem16.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            KoncimOKno = True
            Me.pocetsekund = 0
            Me.btnZalohovat.Enabled = False
            Me.btnZalohovat.Text = My.Resources.Zálohovať
        Else
            Me.btnZalohovat.Enabled = True
        End If
        Me.ProgressBarControl1.Properties.ShowTitle = False
        Me.ProgressBarControl1.Position = 0
        Me.BLabelCas.Text = ""
        LogPriebehu = BMemoEdit1.Text
        ' Closes the wait indicator that ZalohujDB or ZalohujSQLite opened for a full backup.
        Info.Cakaj(False, "Pracujem")
        Me.oTaskbarAssistant.ProgressMode = DevExpress.Utils.Taskbar.Core.TaskbarButtonProgressMode.Normal
    End Sub
    Dim CasTimers As Date
    ''' <summary>
    ''' Starts the dump and returns. For engines other than SQLite, completion is detected only by
    ''' BTimer2 polling cakaciSubor. btnKoniec stays disabled until ZalohujDB2 enables it again.
    ''' </summary>
    Private Sub ZalohujDB(akoSpust As Boolean)
        Me.btnKoniec.Enabled = False
        CasTimers = Now
        Me.pridajText(String.Format(My.Resources._0_Záloha_databázy, Now.ToLongTimeString))
        NastavTabulkyBez()

        ' SQLite goes through the awaited path, which runs the remaining steps itself instead of
        ' waiting for the polling timer.
        If lSunZaloha.crmdata.SQLType = eSQLEngineType.SQLite Then
            Me.ZalohujSQLite(akoSpust)

        Else
            ' The wait indicator is shown only for a full backup (AkoPustit 1); the database-only
            ' button runs without it.
            If AkoPustit = 1 Then
                Info.Cakaj(True, My.Resources.Prebieha_záloha)
            End If

            lSunZaloha.SpustiZalohu(akoSpust)


        End If


    End Sub


    ''' <summary>
    ''' Compresses the finished dump and stores the zip path in the record and in
    ''' VysledokZalohovaniaJeTu, which callers can read after the form closes.
    ''' </summary>
    Private Sub ZalohujDB2()
        Me.pridajText(String.Format(My.Resources._0_Komprimácia_databázy, Now.ToLongTimeString))

        System.Windows.Forms.Application.DoEvents()
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Position = 0
        Me.casStratPOm = Now

        lSunZaloha.ZozipujZalohu()
        ' For SQLite the zip path itself is handed to the type-3 step, and the folder check is not
        ' rerun; other engines refresh the folder and use DajCestu.
        Dim lSQlite As Boolean = CBool(lSunZaloha.crmdata.SQLType = eSQLEngineType.SQLite)
        If Not lSQlite Then SkontrolujCestu()
        editobject.PoslednaZalohaCesta = lSunZaloha.VyslednyZalohovanyZipSubor
        VysledokZalohovaniaJeTu = editobject.PoslednaZalohaCesta

        pridajText(String.Format(My.Resources._0_Záloha_databázy_dokončená, Now.ToLongTimeString))

        ' Only the directory of this path is used, because ZalohujNastavenia takes
        ' FileInfo.DirectoryName from it.
        ZalohujNastavenia(If(lSQlite, VysledokZalohovaniaJeTu, DajCestu()), 3)
        System.Windows.Forms.Application.DoEvents()
        Me.ProgressBarControl1.Properties.ShowTitle = False
        Me.ProgressBarControl1.Position = 0
        Me.BLabelCas.Text = ""
        Me.btnKoniec.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns SunZaloha's full target path when the name field has a value. If that path is still
    ''' empty, it recomputes the target folder once, shows it, and returns the recomputed path.
    ''' </summary>
    Private Function DajCestu() As String
        Dim lCesta As String = Nothing
        If DataSpolFun.MaHodnotu(Me.BTextEditNazov.EditValue) Then lCesta = lSunZaloha.CelkomVyslednaCesta
        If String.IsNullOrEmpty(lCesta) = True Then
            lSunZaloha.DajVyslCestuZalohy()
            Me.BTextEditNazov.EditValue = lSunZaloha.VyslednyDirectory
            lCesta = lSunZaloha.CelkomVyslednaCesta
        End If
        Return lCesta
    End Function

    Private Sub ZalohujPrilohy()
        Me.casStratPOm = Now
        Me.pridajText(String.Format(My.Resources._0_Záloha_priečinku_príloh, Now.ToLongTimeString))
        System.Windows.Forms.Application.DoEvents()
        ZalohujNastavenia(DajCestu, 2)
        Me.pridajText(String.Format(My.Resources._0_Záloha_priečinku_príloh_hot, Now.ToLongTimeString))

        System.Windows.Forms.Application.DoEvents()
        Me.ProgressBarControl1.Properties.ShowTitle = False
        Me.ProgressBarControl1.Position = 0
        Me.BLabelCas.Text = ""
    End Sub


    Private Sub ZalohujNastavenia()
        Me.casStratPOm = Now
        Me.pridajText(String.Format(My.Resources._0_Záloha_priečinku_nastavení, Now.ToLongTimeString))
        System.Windows.Forms.Application.DoEvents()
        ZalohujNastavenia(DajCestu(), 1)

        Me.pridajText(String.Format(My.Resources._0_Záloha_priečinku_nastavení_, Now.ToLongTimeString))
        System.Windows.Forms.Application.DoEvents()
        Me.casStratPOm = Now
        Me.ProgressBarControl1.Properties.ShowTitle = False
        Me.ProgressBarControl1.Position = 0
        Me.BLabelCas.Text = ""
    End Sub


    ''' <summary>
    ''' Takes a file path and works in that file's directory. Type 1 zips the settings and type 2
    ''' the attachments, each followed by a type-3 call with True on the same archive name. Type 3
    ''' alone makes a single call named for the database. An empty path does nothing.
    ''' </summary>
    Private Sub ZalohujNastavenia(ByVal poslednaZalohaCesta As String, ByVal typZalohy As Integer)

        If String.IsNullOrEmpty(poslednaZalohaCesta) = False Then
            Dim fi As New System.IO.FileInfo(poslednaZalohaCesta)
            Dim poslednaZalohaAdresar As String = fi.DirectoryName
            Dim názovZalohovanýchSúboro As String = ""
            If typZalohy = 1 Then
                BLabelInfo.Text = My.Resources.Zálohujem_priečinok_nastavení
                názovZalohovanýchSúboro = "EcoSun_zaloha_settings"
            ElseIf typZalohy = 2 Then
                BLabelInfo.Text = My.Resources.Zálohujem_priečinok_príloh
                názovZalohovanýchSúboro = "EcoSun_zaloha_prilohy"

            ElseIf typZalohy = 3 Then
                ' Exits here, so type 3 never reaches the two general calls below.
                lSunZaloha.ZozipujZalohu(Retazce.AddBs(poslednaZalohaAdresar), "EcoSun_zaloha_databaza", 3, True)

                Exit Sub
            End If
            lSunZaloha.ZozipujZalohu(Retazce.AddBs(poslednaZalohaAdresar), názovZalohovanýchSúboro, typZalohy, False)
            lSunZaloha.ZozipujZalohu(Retazce.AddBs(poslednaZalohaAdresar), názovZalohovanýchSúboro, 3, True)
        End If



    End Sub
    ''' <summary>
    ''' Opens the folder of the last backup file in the shell. Failures to start the shell are
    ''' ignored, and a missing file only shows a notice.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Dim lsubor As String = Me.BTextEdit1.EditValue.ToString
        Dim ladresar As String = System.IO.Path.GetDirectoryName(lsubor)
        If Not String.IsNullOrEmpty(lsubor) Then
            If System.IO.File.Exists(lsubor) Then
                Try
                    System.Diagnostics.Process.Start(ladresar)
                Catch ex As Exception
                End Try
            Else
                Info.Oznam(My.Resources.Adresár_neexistuje)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns off auto-start when no backup folder is stored. The countdown starts only if
    ''' SkontrolujCestu, run in the constructor, granted permission.
    ''' </summary>
    Private Sub FormZalohovanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Base.Systemove.IsDesignMode Then Exit Sub
        Dim lDirectory As String = editobject.DirZalohy
        If String.IsNullOrEmpty(lDirectory) Then
            If My.Computer.FileSystem.DirectoryExists(lDirectory) = False Then
                startzTimerom = False
            End If


        End If

        If startzTimerom Then
            Me.LayoutControlItem16.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.LayoutControlItem16.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If mozemzalohovat Then
            If startzTimerom Then
                NastavButton()
                BTimer1.Enabled = True
            End If
        End If
        Me.btnZalohovat.Select()
    End Sub

    ''' <summary>
    ''' Each tick advances the countdown and updates the caption. At zaKolkosekund ticks the timer
    ''' stops and clicks either the backup button or the close button, depending on KoncimOKno.
    ''' </summary>
    Private Sub BTimer1_Tick(sender As Object, e As EventArgs) Handles BTimer1.Tick
        pocetsekund = pocetsekund + 1
        NastavButton()
        If pocetsekund < zaKolkosekund Then Exit Sub

        btnZalohovat.Text = My.Resources.Zálohovať
        BTimer1.Enabled = False
        If Not KoncimOKno Then
            Me.btnZalohovat.PerformClick()
        Else
            Me.btnKoniec.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Shows the remaining seconds on whichever button the countdown will click.
    ''' </summary>
    Private Sub NastavButton()
        If Not KoncimOKno Then
            btnZalohovat.Text = String.Format(My.Resources.Zálohovať_za_0_s, zaKolkosekund - pocetsekund)
        Else
            btnKoniec.Text = String.Format(My.Resources.Koniec_za_0_s, zaKolkosekund - pocetsekund)
        End If

    End Sub

    ''' <summary>
    ''' Toggles the countdown. Stopping hides the countdown row, resets the count and restores both
    ''' captions; starting again re-enables BTimer1 from the reset count.
    ''' </summary>
    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        If stojim = False Then
            Me.LayoutControlItem16.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            stojim = True
            Me.BSimpleButton1.Text = My.Resources.Štart
            pocetsekund = 0
            Me.BTimer1.Enabled = False
            Me.btnZalohovat.Text = My.Resources.Zálohovať
            Me.btnKoniec.Text = My.Resources.Koniec
        Else
            stojim = False
            Me.BSimpleButton1.Text = My.Resources._Stop
            Me.BTimer1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Moves the progress bar back and forth by one step per tick; e.g. with Maximum 100, moving
    ''' from 100 to 101 clamps it to 100 and reverses the direction. It also polls for the end of
    ''' the external dump.
    ''' </summary>
    Private Sub BTimer2_Tickcke()
        If idemTam Then
            pozicisa += 1
        Else
            pozicisa -= 1
        End If
        If pozicisa > ProgressBarControl1.Properties.Maximum Then
            pozicisa = 100
            idemTam = Not idemTam
        ElseIf pozicisa < ProgressBarControl1.Properties.Minimum Then
            pozicisa = 0
            idemTam = Not idemTam
        End If

        BLabelCas.Text = dajRozdiel(CasTimers)
        BLabelCas.Refresh()
        ProgressBarControl1.Position = pozicisa
        ProgressBarControl1.Refresh()

        ' The dump is treated as finished once the file named by cakaciSubor no longer exists;
        ' while the name is empty, the timer only animates.
        If Not String.IsNullOrEmpty(lSunZaloha.cakaciSubor) Then
            If Not My.Computer.FileSystem.FileExists(lSunZaloha.cakaciSubor) Then
                MozemIstDalej = True
                pozicisa = 0
                Me.BTimer2.Enabled = False
                ' The timer stops first so that only one tick triggers completion. BeginInvoke
                ' runs the remaining steps after this tick handler has returned.
                Me.BeginInvoke(New InvokeDelegate(AddressOf SpustiZvysokKoduZTimeru))
            Else
                MozemIstDalej = False
            End If
        End If
    End Sub

    Public Delegate Sub InvokeDelegate()
    ''' <summary>
    ''' Sends completion to the full sequence (AkoPustit 1) or to compression plus the info file
    ''' (AkoPustit 2); any other value does nothing.
    ''' </summary>
    Private Sub SpustiZvysokKoduZTimeru()
        If AkoPustit = 1 Then
            ZvysokZalohovania()
        ElseIf AkoPustit = 2 Then

            ZalohujDB2()
            Me.BLabelInfo.Text = ""
            lSunZaloha.VyrobInfoSubor()
            lSunZaloha.DajVyslCestuZalohy()
            Me.BTextEditNazov.EditValue = lSunZaloha.VyslednyDirectory
        End If
    End Sub
    Private Sub BTimer2_Tick(sender As Object, e As EventArgs) Handles BTimer2.Tick
        BTimer2_Tickcke()
    End Sub

    ''' <summary>
    ''' Backs up the database only: AkoPustit 2 makes completion skip the settings and attachment
    ''' zips and the update of the last-backup time.
    ''' </summary>
    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        NastavPripravu(My.Resources.Prebieha_záloha_databázy)
        AkoPustit = 2
        Me.BTimer2.Enabled = True
        ZalohujDB(False)
    End Sub

    ''' <summary>
    ''' Zips the settings folder at once, without the dump or the timer, then writes the info file
    ''' and refreshes the folder field.
    ''' </summary>
    Private Sub BSimpleButton3_Click_1(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        NastavPripravu(My.Resources.Prebieha_záloha_settingov)
        ZalohujNastavenia()
        Me.BLabelInfo.Text = ""
        lSunZaloha.VyrobInfoSubor()
        lSunZaloha.DajVyslCestuZalohy()
        Me.BTextEditNazov.EditValue = lSunZaloha.VyslednyDirectory
    End Sub

    ''' <summary>
    ''' Zips the attachment folder at once, then writes the info file and refreshes the folder field
    ''' the same way as the settings button.
    ''' </summary>
    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        NastavPripravu(My.Resources.Prebieha_záloha_príloh)
        ZalohujPrilohy()
        Me.BLabelInfo.Text = ""
        lSunZaloha.VyrobInfoSubor()
        lSunZaloha.DajVyslCestuZalohy()
        Me.BTextEditNazov.EditValue = lSunZaloha.VyslednyDirectory

    End Sub

    ''' <summary>
    ''' With Ctrl held, shows the stored ZIP password in brackets, so an empty password or leading
    ''' and trailing spaces are visible.
    ''' </summary>
    Private Sub LayoutControlItem23_Click(sender As Object, e As EventArgs)
        If ModifierKeys.HasFlag(Keys.Control) Then
            Info.Oznam(My.Resources.Heslo_ZIP_súborov_je, "[" + Me.editobject.Heslo + "]")
        End If
    End Sub

    Private Sub BCheckEdit5_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit5.CheckedChanged
        ' Skipped in timer mode, so an unattended run never stops at the password prompt.
        If startzTimerom Then
            Exit Sub
        End If

        If BCheckEdit5.Checked Then
            Me.BTextEdit3.Enabled = True
            If String.IsNullOrEmpty(editobject.Heslo) Then
                Info.Oznam(My.Resources.Zadajte_heslo_pre_ZIP_súbory)
                Me.BTextEdit3.Select()
            End If
        Else
            Me.BTextEdit3.Enabled = False
        End If
    End Sub

    Private Sub BButtonEditAdresarEcoSunVFP_Validated(sender As Object, e As EventArgs) Handles BButtonEditAdresarEcoSunVFP.Validated
        ' Ignores a value that is not a string, or one equal to "-"; any other value becomes the
        ' backup folder, and the permissions and path are checked again.
        If TypeOf (Me.BButtonEditAdresarEcoSunVFP.EditValue) Is String AndAlso Me.BButtonEditAdresarEcoSunVFP.EditValue <> "-" Then
            editobject.DirZalohy = Me.BButtonEditAdresarEcoSunVFP.EditValue.ToString
            SkontrolujCestu()

        End If
    End Sub

    ''' <summary>
    ''' An Async Sub, so ZalohujDB returns at the first Await. Disabling the form and setting
    ''' zalohujemSQLite keep the user from starting anything else or closing the form until the
    ''' Finally block runs.
    ''' </summary>
    Private Async Sub ZalohujSQLite(akoSpust As Boolean)
        zalohujemSQLite = True
        Me.Enabled = False
        Me.BTimer1.Enabled = False

        Dim suborPredPouzitim As String
        Dim datumPredZalohou As Date
        Dim zalohaSpustena As Boolean
        Dim zalohaZlyhala As Boolean

        Me.VysledokZalohovaniaJeTu = ""
        ' Keeps the previous path and time of the last backup, so a failure can put them back
        ' after ZvysokZalohovania has overwritten them partway.
        suborPredPouzitim = editobject.PoslednaZalohaCesta
        datumPredZalohou = editobject.PoslednaZaloha

        Try
            If Me.AkoPustit = 1 Then
                Info.Cakaj(True, My.Resources.Prebieha_záloha)
            End If

            ' On True, BTimer2 stops before the remaining steps run, so its polling cannot trigger
            ' the same steps a second time. On False, only the status text is cleared.
            If Await lSunZaloha.SpustiZalohuAsync(akoSpust) Then
                Me.BTimer2.Enabled = False
                Me.SpustiZvysokKoduZTimeru()
                zalohaSpustena = True
            Else
                Me.BLabelInfo.Text = ""
            End If
        Catch ex As Exception
            ' Restores the saved path and time, and clears the public result, so callers do not
            ' see a failed backup as a finished one.
            zalohaZlyhala = True
            editobject.PoslednaZalohaCesta = suborPredPouzitim
            editobject.PoslednaZaloha = datumPredZalohou
            VysledokZalohovaniaJeTu = ""
            Me.BLabelInfo.ForeColor = Color.Red
            Me.BLabelInfo.Text = "Záloha databázy SQLite zlyhala."
            Me.pridajText(Me.BLabelInfo.Text + " " + ex.Message)
            Me.LogPriebehu = Me.BMemoEdit1.Text
        Finally
            ' When the remaining steps did not run, this block undoes the busy state instead: it
            ' resets the progress bar, re-enables the buttons and, for a full backup, closes the
            ' wait indicator.
            Me.BTimer2.Enabled = False
            If zalohaSpustena = False Then
                Me.ProgressBarControl1.Properties.ShowTitle = False
                Me.ProgressBarControl1.Position = 0
                Me.BLabelCas.Text = ""
                Me.btnZalohovat.Enabled = Me.lSunZaloha.PodporujeZalohu
                Me.btnKoniec.Enabled = True

                If Me.AkoPustit = 1 Then
                    Info.Cakaj(False, "Pracujem")
                    Me.oTaskbarAssistant.ProgressMode = DevExpress.Utils.Taskbar.Core.TaskbarButtonProgressMode.Normal
                End If
            End If

            Me.Enabled = True
            zalohujemSQLite = False
        End Try

        ' On an automatic run that failed, setting DialogResult to Abort reports the failure to
        ' the code that opened the form.
        If zalohaZlyhala AndAlso autozaloha Then
            Me.DialogResult = DialogResult.Abort
        End If
    End Sub

End Class
