' Imports payroll and working data from a folder of DBF files, in one of two modes chosen by the
' window function passed to the constructor. In the ImportStepMzdy mode, Load adds a history
' checkbox, and the import button builds settings from the chosen year folder. It then runs the
' ImportStepMzdy importer twice: a check pass, then a write pass after the user confirms. In every
' other mode the button runs ImportJRS on the folder path and relays its progress through
' InformujPriImporteZWinPAM. The folder path is bound to the first tPamPracovneParametre row
' through the shared unit of work, which is committed on import and on close.
Imports System.Text
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam

Public Class ImportPamDbf
    Inherits bXtraForm

    ''' <summary>
    ''' One unit of work is shared by Load, both import paths and the settings lookup, so edits made
    ''' through the path binding persist only when CommitChanges runs.
    ''' </summary>
    Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
    ''' <summary>
    ''' Stays Default unless the second constructor receives parameters, and picks between the STEP
    ''' branch and the ImportJRS branch.
    ''' </summary>
    Dim KtoryImport As enumFunkcieOkna = enumFunkcieOkna.Default
    ''' <summary>
    ''' Created only in Load when the mode is ImportStepMzdy; in other modes it stays Nothing, and
    ''' only the STEP code paths read it.
    ''' </summary>
    Dim BCheckEditHistoriaStep As bCheckEdit

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

    End Sub
    ''' <summary>
    ''' A Nothing parameter object leaves the window in Default mode.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lMostikParams As MostikParams)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

        If lMostikParams IsNot Nothing Then
            KtoryImport = lMostikParams.FunkciaOkna
        End If

    End Sub

    Private Sub ImportWinPAM_Load(sender As Object, e As EventArgs) Handles Me.Load

        If KtoryImport = enumFunkcieOkna.ImportStepMzdy Then
            ' The checkbox is added between BeginUpdate and EndUpdate so the layout is
            ' recalculated once, and Finally ends the update even if adding fails.
            BLayoutControl1.BeginUpdate()
            Try
                ' The initial checked state comes from NastaveniaImportuStep when the caller set
                ' it before showing the form; otherwise it starts unchecked.
                Me.BCheckEditHistoriaStep = New bCheckEdit With {
                    .Name = "BCheckEditHistoriaStep",
                    .Checked = (NastaveniaImportuStep IsNot Nothing AndAlso NastaveniaImportuStep.ImportovatHistoriu)}

                Me.BCheckEditHistoriaStep.Properties.Caption = "Importovať aj históriu"
                BLayoutControl1.Controls.Add(Me.BCheckEditHistoriaStep)

                ' The checkbox is inserted left of EmptySpaceItem5, and that spacer is then hidden
                ' so the new 190 by 32 item takes its room.
                Dim layoutItem = Me.BLayoutControl1.AddItem("Importovať aj históriu", Me.BCheckEditHistoriaStep, Me.EmptySpaceItem5, DevExpress.XtraLayout.Utils.InsertType.Left)
                layoutItem.Name = "LayoutControlItemHistoriaStep"
                layoutItem.TextVisible = False
                layoutItem.MinSize = New Size(190, 32)
                layoutItem.MaxSize = New Size(190, 32)
                layoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                Me.EmptySpaceItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Finally
                BLayoutControl1.EndUpdate()
            End Try
        End If

        ' Guarantees a parameters row exists, creating one with an empty path and committing it,
        ' so Object(0) below cannot fail for this collection.
        Dim xPamCol As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        If xPamCol.Count = 0 Then
            Dim xPam As New tPamPracovneParametre(uow) With {.CestaVFPPam = String.Empty}
            uow.CommitChanges()
        End If

        Dim _tPamPracovneParametre As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        Dim _tNastaveniaEcoSunGlobal As New XPCollectionSun(uow, GetType(tNastaveniaEcoSunGlobal))

        Dim nastavenia As tNastaveniaEcoSunGlobal
        Dim paramPam As tPamPracovneParametre

        ' Unlike the parameters, no global settings row is created here, so at least one must
        ' already exist.
        nastavenia = DirectCast(_tNastaveniaEcoSunGlobal.Object(0), tNastaveniaEcoSunGlobal)
        paramPam = DirectCast(_tPamPracovneParametre.Object(0), tPamPracovneParametre)

        Dim aktualnyrok As Boolean = True

        ' When the global directory is set, it is replaced by the current data environment's VFP
        ' path if that is non-empty, and it seeds the import path only when that path is blank;
        ' both branches bind the same way.
        If Not String.IsNullOrEmpty(nastavenia.VfpEcoSunAdresar) Then
            If Not String.IsNullOrEmpty(Me.AplikaciaData.AktualneDatoveProstredie.VFPPath) Then
                nastavenia.VfpEcoSunAdresar = Me.AplikaciaData.AktualneDatoveProstredie.VFPPath
            End If
            If String.IsNullOrEmpty(paramPam.CestaVFPPam) Then
                paramPam.CestaVFPPam = nastavenia.VfpEcoSunAdresar
            End If
            Me.BButtonAdresaWinPAM.DataBindings.Add(New Binding("EditValue", paramPam, tPamPracovneParametre.Fields.CestaVFPPam.PropertyName))
        Else
            Me.BButtonAdresaWinPAM.DataBindings.Add(New Binding("EditValue", paramPam, tPamPracovneParametre.Fields.CestaVFPPam.PropertyName))
        End If

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportAktualneObdobie.Click
        ' Commits first so a path typed into the bound editor is saved before importing.
        uow.CommitChanges()

        If KtoryImport = enumFunkcieOkna.ImportStepMzdy Then
            ' Folder and organization checks may throw here, before any control is disabled, so
            ' there is nothing to restore.
            Dim stepSettings = PripravNastaveniaImportuStep()
            Dim importer As New ImportStepMzdy(stepSettings)
            Me.BSimpleButtonImportAktualneObdobie.Enabled = False
            Me.BCheckEditHistoriaStep.Enabled = False
            Me.UseWaitCursor = True
            Try
                Me.BMemoEditImport.Text = String.Empty
                Dim ecoSunData As AplikaciaDataEcosun = DirectCast(Me.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun)
                ' The check pass writes nothing and takes no checksum; its result feeds the
                ' protocol and the confirmation question.
                Dim result = importer.Importuj(ecoSunData, False, Nothing)
                VypisVysledokImportuStep(result)

                If Not result.MoznoImportovat Then
                    Info.Vystraha("Import STEP nebol vykonaný.", "Opravte chyby a doplňte mapovania uvedené v protokole.")
                End If

                If result.UzImportovane Then
                    Info.Oznam("Tieto údaje STEP už boli importované. Pri zápise sa aktualizujú a doplnia.")
                End If

                Dim kontrolnySucet = result.KontrolnySucet
                ' The wait cursor is off while the question is shown; the Return below still runs
                ' Finally, which re-enables the controls.
                Me.UseWaitCursor = False
                Dim rozsahImportu = If(stepSettings.ImportovatHistoriu, "vrátane mzdovej histórie", "na ďalšie spracovanie bez mzdovej histórie")
                ' The offered record count is the sum of all planned target counts, and only the
                ' exact answer "Áno" continues.
                If Info.Otazka($"Import STEP {rozsahImportu}", $"Zapísať alebo aktualizovať {result.PoctyCielov.Values.Sum()} záznamov {rozsahImportu}? Počet upozornení: {result.Varovania.Count}. Podrobnosti sú v protokole.", "Áno;Nie", 0) <> "Áno" Then Return
                Me.UseWaitCursor = True
                ' The write pass receives the checksum computed by the check pass.
                result = importer.Importuj(ecoSunData, True, kontrolnySucet)
                VypisVysledokImportuStep(result)

                If result.Ulozene Then
                    Info.Oznam("Import STEP bol úspešne dokončený.")
                Else
                    Info.Vystraha("Import STEP nebol vykonaný.", "Podrobnosti sú uvedené v protokole.")
                End If
            Finally
                Me.UseWaitCursor = False
                Me.BSimpleButtonImportAktualneObdobie.Enabled = True
                Me.BCheckEditHistoriaStep.Enabled = True
            End Try
            Return
        End If

        ' The handler is attached only for the duration of Import, so progress messages reach this
        ' form only while it runs.
        Dim Imp As New ImportJRS(Me.AplikaciaWin.AplikaciaData, KtoryImport)
        AddHandler Imp.Informuj, AddressOf InformujPriImporteZWinPAM
        Imp.Import(Me.BButtonAdresaWinPAM.EditValue.ToString)
        RemoveHandler Imp.Informuj, AddressOf InformujPriImporteZWinPAM
        ' Re-reads the parameters row through the same unit of work and marks it as imported for
        ' the current period.
        Dim _tPamPracovneParametre As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        If _tPamPracovneParametre.Count > 0 Then
            Dim paramPam As tPamPracovneParametre
            paramPam = DirectCast(_tPamPracovneParametre.Object(0), tPamPracovneParametre)
            paramPam.ImportAktualneObdobie = True
            uow.CommitChanges()
        End If
        ' Stores the application year and today's date, formatted day.month.year, as text in the
        ' global settings.
        Me.AplikaciaData.NastaveniaFw.Global.ImportWinPAMAktualnyRok = $"rok {Me.AplikaciaData.ROT.AppRok.Rok} (spustené : {Today:dd.MM.yyyy})"
    End Sub

    ''' <summary>
    ''' Can be preset by the caller, and is reused across runs, so GUIDs filled in earlier keep
    ''' their values.
    ''' </summary>
    Public Property NastaveniaImportuStep As ImportStepMzdy.Nastavenia

    ''' <summary>
    ''' Validates the path and returns the shared settings: a folder ending in "2026" gives Rok
    ''' 2026, while a folder named "Data" or "1850" throws. MigraciaId and OrganizaciaOid default to
    ''' the own organization's Oid only when empty. The social insurer is filled only when exactly
    ''' one tSocPoistovna exists.
    ''' </summary>
    Private Function PripravNastaveniaImportuStep() As ImportStepMzdy.Nastavenia
        Dim cestaRoka = Convert.ToString(Me.BButtonAdresaWinPAM.EditValue).Trim
        If Not IO.Directory.Exists(cestaRoka) Then Throw New IO.DirectoryNotFoundException("Vyberte existujúci ročný priečinok STEP obsahujúci DBF súbory.")
        Dim rocnyPriecinok = New IO.DirectoryInfo(cestaRoka)
        Dim rok As Integer
        If Not Integer.TryParse(rocnyPriecinok.Name, rok) OrElse rok < 1900 OrElse rok > 9998 Then Throw New InvalidOperationException("Vyberte ročný priečinok STEP pomenovaný rokom, napríklad 2026.")
        Dim aplikaciaData = DirectCast(Me.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun)
        Dim organizacia = aplikaciaData.Nastavenia.VlastnaOrganizaciaFromUnit(uow)
        If organizacia Is Nothing Then Throw New InvalidOperationException("V cieľovom prostredí nie je nastavená vlastná organizácia.")
        If Me.NastaveniaImportuStep Is Nothing Then Me.NastaveniaImportuStep = New ImportStepMzdy.Nastavenia
        With Me.NastaveniaImportuStep
            .ImportovatHistoriu = Me.BCheckEditHistoriaStep.Checked
            .CestaRoka = rocnyPriecinok.FullName
            .Rok = rok
            If .MigraciaId = Guid.Empty Then .MigraciaId = organizacia.Oid
            If .OrganizaciaOid = Guid.Empty Then .OrganizaciaOid = organizacia.Oid
            If .SocialnaPoistovnaOid = Guid.Empty Then
                Dim sp As New XPCollectionSun(Of tSocPoistovna)(uow)
                If sp.Count = 1 Then .SocialnaPoistovnaOid = sp.Object(0).Oid
            End If
            Return Me.NastaveniaImportuStep
        End With
    End Function

    Private Sub VypisVysledokImportuStep(lVysledok As ImportStepMzdy.Vysledok)
        Dim sb As New StringBuilder
        sb.AppendLine("Kontrola importu STEP")
        ' Relies on NastaveniaImportuStep having been set by PripravNastaveniaImportuStep before
        ' the first call.
        sb.AppendLine(If(Me.NastaveniaImportuStep.ImportovatHistoriu,
            "Rozsah: vrátane mzdovej histórie.",
            "Rozsah: na ďalšie spracovanie bez mzdovej histórie; história sa nekontroluje."))
        ' Counts are sorted by key, and the text is appended rather than replaced, so the check
        ' and write protocols both stay visible until the memo is cleared at the next run.
        For Each zdroj In lVysledok.PoctyZdrojov.OrderBy(Function(p) p.Key)
            sb.AppendLine($"Zdroj {zdroj.Key}: {zdroj.Value} záznamov")
        Next
        For Each ciel In lVysledok.PoctyCielov.OrderBy(Function(p) p.Key)
            sb.AppendLine($"Plán {ciel.Key}: {ciel.Value} záznamov")
        Next
        For Each chyba In lVysledok.Chyby
            sb.AppendLine("CHYBA: " & chyba)
        Next
        For Each chybajuce In lVysledok.ChybajuceMapovania
            sb.AppendLine("CHÝBA MAPOVANIE: " & chybajuce)
        Next
        For Each varovanie In lVysledok.Varovania
            sb.AppendLine("UPOZORNENIE: " & varovanie)
        Next
        Me.BMemoEditImport.Text &= sb.ToString
    End Sub

    ''' <summary>
    ''' Maps the importer's status code: 0 shows a warning, 1 shows a notice, -1 opens the splash
    ''' with infopocet as its total, -3 updates it, -2 closes it and logs info1, and -4 only logs.
    ''' Any other code is ignored.
    ''' </summary>
    Public Sub InformujPriImporteZWinPAM(info1 As String, info2 As String, info3 As String,
                infoValue As Integer, infopocet As Integer)
        Select Case infoValue
            Case 0
                Info.Vystraha(info1, info2, info3)
            Case 1
                Info.Oznam(info1, info2, info3)
            Case -1
                ObneDor.Fw.Win.AplikaciaWin.SplashInit(infopocet, info1, String.Empty, String.Empty, True, False)
            Case -3
                ObneDor.Fw.Win.AplikaciaWin.SplashUpdate(info1, String.Empty, infopocet, False)
            Case -2
                ObneDor.Fw.Win.AplikaciaWin.SplashClose(False)
                If Not String.IsNullOrEmpty(info1) Then
                    BMemoEditImport.Text &= (info1 & vbCrLf)
                End If
            Case -4
                If Not String.IsNullOrEmpty(info1) Then
                    BMemoEditImport.Text &= (info1 & vbCrLf)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the editor button click; cancelling the dialog leaves the
    ''' path unchanged.
    ''' </summary>
    Private Sub BButtonAdresaWinPAM_EditValueChanged(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonAdresaWinPAM.ButtonClick

        Dim fold As New System.Windows.Forms.FolderBrowserDialog()
        fold.RootFolder = Environment.SpecialFolder.MyComputer
        fold.SelectedPath = Me.BButtonAdresaWinPAM.Text
        Dim result As System.Windows.Forms.DialogResult = fold.ShowDialog()

        If (result = System.Windows.Forms.DialogResult.OK) Then
            Me.BButtonAdresaWinPAM.Text = fold.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Commits so a changed path persists even when no import was run.
    ''' </summary>
    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        uow.CommitChanges()
        Me.Close()

    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        SpolFun.DetectVFPOLEDB(False)
    End Sub

    ''' <summary>
    ''' A saved layout whose version differs from the current LayoutVersion is discarded in favour
    ''' of the default layout, so the layout stays the form's current one.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim version As String = DirectCast(sender, bLayoutControl).LayoutVersion
        If Not e.PreviousVersion = version Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
End Class
End Namespace
