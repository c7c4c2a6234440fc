' Manages how a panel's or form's view layouts are saved to and restored from XML definition
' files. Each definition also has a folder beside its file, and a backup copy is kept under a
' Zaloha_Settings path. RestoreFromXml first saves the previously selected definition, then loads
' the controls and the grid's fixed filter and syncs the form's LayNew state. SaveToXml writes the
' controls, then uses the shared-definition rights and the global save mode to decide whether
' LayNew persists the layout or the grid is reloaded from the file. Private flags such as
' NeukladajPredosly, NeukladajPriZmene, jePredddef and ukladamNaozaj are raised around nested
' calls to change a single pass, then reset.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Trieda ktorá definuje správcu rozloženia
''' Uchovávanie Definícii a výberu definície
''' </summary>
<ToolboxItem(False)>
Public Class SpravcaRozlozeniPohladEdit
    Inherits SpravcaRozlozeniPohlad
    Sub New(lPanel As IPanelRozlozenia)
        MyBase.New(lPanel)
        HladanaExtension = "xml"
        JeEditOkno = True
        ' Re-assigns oPanel through CType to _frmEditDetail, so a panel of any other type fails
        ' here with an invalid cast; the window is marked as an edit window.
        oPanel = CType(lPanel, _frmEditDetail)
        NerobZakladne = False
        TypSpracovania = eTypSpracovania.Pohlad
        TypDefaultCesty = Base.Cesty.eTypDefault.Data
    End Sub

End Class

<ToolboxItem(False)>
Public Class SpravcaRozlozeniPohladFormRozlozenie
    Inherits SpravcaRozlozeniPohlad
    Sub New(lPanel As IPanelRozlozenia)
        MyBase.New(lPanel)
        HladanaExtension = "xml"
        JeEditOkno = True
        ' Same setup as the edit variant, but it requires a _bxtraFormRozlozenie panel and
        ' switches the processing type to Pivot.
        oPanel = CType(lPanel, _bxtraFormRozlozenie)
        NerobZakladne = False
        TypSpracovania = eTypSpracovania.Pivot
        TypDefaultCesty = Base.Cesty.eTypDefault.Data
    End Sub

End Class

''' <summary>
''' Trieda ktorá definuje správcu rozloženia
''' Uchovávanie Definícii a výberu definície
''' </summary>
<DesignerCategory("code")>
Public Class SpravcaRozlozeniPohlad
    Inherits SpravcaRozlozeni

    ''' <summary>
    ''' Typed as Object, so members such as RestoreControls, ParentForm1 and oAplikaciaData are
    ''' resolved late, at run time; the derived constructors replace it with a typed cast of the
    ''' same panel.
    ''' </summary>
    Public oPanel As Object
    ''' <summary>
    ''' Stays True until the first RestoreFromXml that finds its file, which keeps
    ''' MenuRestoreDefault from running on that first load.
    ''' </summary>
    Public MaPoPrvomNacitani As Boolean = True
    ''' <summary>
    ''' ak sa meni rozloženie programovo - načítaním (nie reálnou zmenou užívateľa)
    ''' </summary>
    Private Nacitavam As Boolean
    ''' <summary>
    ''' označuje, že nechceme zmeny aktuálne ukladať do disku
    ''' </summary>
    Private NeukladajPriZmene As Boolean
    ''' <summary>
    ''' Neukladaj boli zmeny v Grid-e, len pri prichode do Formu 
    ''' </summary>
    Private NeukladajPredosly As Boolean
    ''' <summary>
    ''' Odložená obnova rozloženia – rozloženie zobrazené v grid-e s rozbehnutým
    ''' prehľadom, ktoré sa nemá ukladať do XML, sa má pri ďalšej aktivácii okna obnoviť
    ''' </summary>
    Private suborOdlozenejObnovy As String
    ''' <summary>
    ''' Set only while the three-argument SaveToXml runs, so the inner save treats the file as a
    ''' default definition.
    ''' </summary>
    Private jePredddef As Boolean = False
    ''' <summary>
    ''' Raised only inside SaveToXmlNaozaj; it forces UlozitDef to True after all rights and setting
    ''' checks.
    ''' </summary>
    Private ukladamNaozaj As Boolean = False

    ''' <summary>
    ''' True only when a deferred restore was recorded for the same file that is current now,
    ''' compared case-insensitively; once another definition becomes current, the pending restore no
    ''' longer applies.
    ''' </summary>
    Friend ReadOnly Property MaOdlozenuObnovuRozlozenia As Boolean
        Get
            Return Not String.IsNullOrEmpty(suborOdlozenejObnovy) AndAlso
                   String.Equals(suborOdlozenejObnovy, Me.AktualnyXmlSubor, StringComparison.OrdinalIgnoreCase)
        End Get
    End Property

    Friend Sub ObnovOdlozeneRozlozenie()
        Dim obnovSubor = suborOdlozenejObnovy
        ' The field is cleared before the check and the restore, so each deferral is applied at
        ' most once, even when the file no longer matches or the restore throws.
        suborOdlozenejObnovy = Nothing
        If String.IsNullOrEmpty(obnovSubor) OrElse
           Not String.Equals(obnovSubor, Me.AktualnyXmlSubor, StringComparison.OrdinalIgnoreCase) Then Exit Sub
        ObnovNeulozenyPohlad(obnovSubor)
    End Sub

    ''' <summary>
    ''' Reloads a file without first saving the previous definition. NeukladajPredosly is raised
    ''' because RestoreFromXml otherwise calls UlozRozlozenie for PredoslyDefinicnySubor, and
    ''' Finally restores the caller's value because RestoreFromXml resets the flag to False.
    ''' </summary>
    Private Sub ObnovNeulozenyPohlad(subor As String)
        Dim povodny As Boolean = NeukladajPredosly
        NeukladajPredosly = True
        Try
            RestoreFromXml(subor)
            If TypeOf (Me.Panel) Is uPanelGrid Then
                ' Reapplies the grid column setup once the controls have been restored.
                CType(Me.Panel, uPanelGrid).oStlpceHelper?.SetGridColumns(True)
            End If
        Finally
            NeukladajPredosly = povodny
        End Try
    End Sub

    ''' <summary>
    ''' Constructor for non-edit panels; the subclasses call it and then overwrite these assignments
    ''' with their own values.
    ''' </summary>
    Sub New(ByVal lPanel As Object)
        MyBase.New(lPanel)
        HladanaExtension = "xml"
        oPanel = lPanel
        JeEditOkno = False
        NerobZakladne = False
        TypSpracovania = eTypSpracovania.Pohlad
        TypDefaultCesty = Base.Cesty.eTypDefault.Data
    End Sub

    ''' <summary>
    ''' Writes only when RestoreXmlFromBak isn't suppressing saves, jePrvy is False and a path is
    ''' given; an empty or Nothing path skips the write.
    ''' </summary>
    Overrides Sub UlozRozlozenie(ByVal fileAndPath As String)
        MyBase.UlozRozlozenie(fileAndPath)
        If Not NeukladajPriZmene Then
            If Not jePrvy Then
                If Not fileAndPath.IsNotEmpty Then
                Else
                    ' Nacitavam marks the nested SaveToXml as a programmatic save rather than a
                    ' user change.
                    Nacitavam = True
                    SaveToXml(fileAndPath, True)
                    Nacitavam = False
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' vola sa pri načítaní adresy, ale aj pri definii, výbere, atd
    ''' </summary>
    ''' <param name="AktualnyXmlSubor">Zadáva sa cesta aj Xml súboru</param>
    Overrides Sub RestoreFromXml(ByVal AktualnyXmlSubor As String)
        ' Any explicit restore cancels a pending deferred restore.
        suborOdlozenejObnovy = Nothing
        If (Not String.IsNullOrEmpty(AktualnyXmlSubor)) Then
            Dim oex As bXtraForm = oPanel.ParentForm1
            If oex.NoRestoreSaveFormPosition Then
            Else
            End If
            If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then
                ' Persists the previously selected definition before the new one replaces the
                ' panel's state, unless a caller has raised NeukladajPredosly.
                If Not NeukladajPredosly Then
                    'ulož výber z posledného Pohľadu
                    UlozRozlozenie(Me.PredoslyDefinicnySubor?.FileAndPath)
                End If
                NeukladajPredosly = False

                Dim aktivnyPohlad As String = ""
                Dim jeVychPohlad As Boolean = False
                ' aktivnyPohlad starts empty, so the view name passed to RestoreControls always
                ' comes from the form's LayNew.
                If aktivnyPohlad Is Nothing OrElse aktivnyPohlad = "" Then
                    aktivnyPohlad = oex.LayNew.AktivnyPohlad
                End If
                oPanel.RestoreControls(AktualnyXmlSubor, aktivnyPohlad)
                If TypeOf (Me.Panel) Is uPanelGrid Then
                    ' The grid's fixed filter is kept as text in ActiveFixFilterPrehlad; after
                    ' RestoreControls it is parsed back into a CriteriaOperator and attached to
                    ' the grid's data source, the reverse of SaveFixFilter.
                    GlobalData.SetCollectionPrehladFixCriteria(CType(Me.Panel, uPanelGrid).DataSource, CriteriaOperator.Parse(CType(Me.Panel, uPanelGrid).ActiveFixFilterPrehlad))
                End If

                If Not Systemove.IsDesignMode Then

                    Dim jeVychDef As Boolean = False   'jeVychodzieho pohľadu, ktoré sa načítava na začiatku
                    If Not String.IsNullOrEmpty(aktivnyPohlad) Then
                        oex.LayNew.AktivnyPohlad = aktivnyPohlad
                    End If

                    oex.LayNew.JeSpolocny = False
                    ' Looks the file up in the definition list to tell shared predefined and
                    ' default predefined definitions apart; a file missing from the list leaves
                    ' both flags False.
                    Dim dsubor = NajdiVDefSubore(AktualnyXmlSubor, eKdeHladatDefSubor.vFileAndPath)
                    If dsubor IsNot Nothing Then
                        oex.LayNew.JeSpolocny = False
                        If dsubor.typObjektu = eTypDefSub.SpoločnýPredpripravený Then
                            jeVychPohlad = True
                            oex.LayNew.JeSpolocny = False
                        End If

                        If dsubor.typObjektu = eTypDefSub.DefaultnýPredpripravený Then
                            jeVychDef = True
                        End If
                    End If
                    oex.LayNew.NacitajNasilu(jeVychPohlad, jeVychDef)

                    ' A default predefined definition selected after the first load also runs
                    ' MenuRestoreDefault(False).
                    If jeVychDef Then
                        If MaPoPrvomNacitani = False Then
                            MenuRestoreDefault(False)
                        End If
                    End If
                End If

                ' Cleared even in design mode, as soon as an existing file has been restored.
                MaPoPrvomNacitani = False

            End If

        End If
    End Sub

    ''' <summary>
    ''' Turns the data source's current fixed criteria into text (empty when there are none) so
    ''' SaveControls stores it with the grid; the panel must be a uPanelGrid.
    ''' </summary>
    Private Sub SaveFixFilter()
        Dim pFilter As CriteriaOperator = GlobalData.GetCollectionPrehladFixCriteria(CType(Me.Panel, uPanelGrid).DataSource)
        If pFilter IsNot Nothing Then CType(Me.Panel, uPanelGrid).ActiveFixFilterPrehlad = pFilter.ToString() Else CType(Me.Panel, uPanelGrid).ActiveFixFilterPrehlad = ""
    End Sub

    Overrides Sub SaveToXml(ByVal AktualnyXmlSubor As String, ByVal NaozajZapis As Boolean, jepreddefinovany As Boolean)
        jePredddef = jepreddefinovany
        SaveToXml(AktualnyXmlSubor, NaozajZapis)
        jePredddef = False
    End Sub

    ''' <summary>
    ''' Worked paths: for ...\Settings\Grid\Faktury.xml the backup file is
    ''' ...\Zaloha_Settings\Grid\Faktury.xml with folder ...\Zaloha_Settings\Grid\Faktury\, and the
    ''' live folder is ...\Settings\Grid\Faktury\; the part of the name before the first dot names
    ''' both folders.
    ''' </summary>
    Overrides Sub RestoreXmlFromBak(ByVal AktualnyXmlSubor As String)
        Dim sAdr As String = IO.Path.GetDirectoryName(AktualnyXmlSubor)
        Dim oName As String = IO.Path.GetFileName(AktualnyXmlSubor)
        Dim onames() = oName.Split(".")
        If onames IsNot Nothing AndAlso (onames.Length > 0 And Not String.IsNullOrEmpty(onames(0))) Then
            Dim sSet As String = sAdr.Replace("\Settings\", "\Zaloha_Settings\")
            Dim sZdroj As String = Retazce.AddBs(sSet) & onames(0) & "\"
            Dim sCiel As String = Retazce.AddBs(sAdr) & onames(0) & "\"
            Dim DefZdroj As String = Retazce.AddBs(sSet) & oName
            Dim dirInfo As New IO.DirectoryInfo(sZdroj)
            ' Without a backup folder nothing is deleted; the user is warned and the live
            ' definition stays as it is.
            If Not dirInfo.Exists Then
                Info.Vystraha(My.Resources.Pre_túto_definíciu_neexistuje_)
                Exit Sub
            End If
            dirInfo = New IO.DirectoryInfo(sCiel)
            If dirInfo.Exists Then
                ' The live folder and XML are removed before copying, so files that are absent
                ' from the backup don't survive the restore.
                My.Computer.FileSystem.DeleteDirectory(sCiel, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If

            If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then
                My.Computer.FileSystem.DeleteFile(AktualnyXmlSubor)
            End If
            Base.Subory.AdresarKontrolaVytvor(sCiel, True)
            dirInfo = New IO.DirectoryInfo(sCiel)
            If dirInfo.Exists Then
                My.Computer.FileSystem.CopyDirectory(sZdroj, sCiel, True)
                My.Computer.FileSystem.CopyFile(DefZdroj, AktualnyXmlSubor)
                ' NeukladajPriZmene stops the previous-definition save inside RestoreFromXml from
                ' writing, so it can't overwrite the files just restored.
                NeukladajPriZmene = True
                RestoreFromXml(AktualnyXmlSubor)
                NeukladajPriZmene = False
                Info.Oznam(My.Resources.Definícia_bola_obnovená_zo_zál, DefZdroj)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Backs up in the direction opposite to RestoreXmlFromBak, with the same path derivation.
    ''' </summary>
    Overrides Sub SaveXmlToBak(ByVal AktualnyXmlSubor As String)
        Dim sAdr As String = IO.Path.GetDirectoryName(AktualnyXmlSubor)
        Dim oName As String = IO.Path.GetFileName(AktualnyXmlSubor)
        Dim onames() = oName.Split(".")
        Dim existsDefXML As Boolean
        If onames IsNot Nothing AndAlso (onames.Length > 0 And Not String.IsNullOrEmpty(onames(0))) Then
            Dim sSet As String = sAdr.Replace("\Settings\", "\Zaloha_Settings\")
            Dim sZdroj As String = Retazce.AddBs(sSet) & onames(0) & "\"
            Dim sCiel As String = Retazce.AddBs(sAdr) & onames(0) & "\"
            Dim DefCiel As String = Retazce.AddBs(sSet) & oName
            Dim dirInfo As New IO.DirectoryInfo(sCiel)
            ' A definition whose folder has never been created can't be backed up.
            If Not dirInfo.Exists Then
                Info.Vystraha(My.Resources.Táto_definícia_ešte_nie_je_ulo)
                Exit Sub
            End If
            existsDefXML = True

            If My.Computer.FileSystem.FileExists(DefCiel) Then
                ' An existing backup is replaced only if the user confirms.
                existsDefXML = Info.Yn(My.Resources.V_zálohe_už_existuje_kópia_tej)
            End If

            If existsDefXML = True Then
                dirInfo = New IO.DirectoryInfo(sZdroj)
                ' The parent backup directory is created before the old backup folder and file are
                ' removed and copied over.
                Base.Subory.AdresarKontrolaVytvor(sSet, True)
                If dirInfo.Exists Then
                    My.Computer.FileSystem.DeleteDirectory(sZdroj, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
                If My.Computer.FileSystem.FileExists(DefCiel) Then
                    My.Computer.FileSystem.DeleteFile(DefCiel)
                End If
                Base.Subory.AdresarKontrolaVytvor(sZdroj, True)
                dirInfo = New IO.DirectoryInfo(sZdroj)
                If dirInfo.Exists Then
                    My.Computer.FileSystem.CopyDirectory(sCiel, sZdroj, True)
                    My.Computer.FileSystem.CopyFile(AktualnyXmlSubor, DefCiel)
                    Info.Oznam(My.Resources.Definícia_bola_odložená_do_zál, DefCiel)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves to the manager's AktualnyXmlSubor with ukladamNaozaj raised, so the definition is
    ''' written regardless of rights and save mode.
    ''' </summary>
    Overrides Sub SaveToXmlNaozaj(ByVal aktualnyXmlSubor1 As String, ByVal NaozajZapis As Boolean)
        ukladamNaozaj = True
        SaveToXml(AktualnyXmlSubor, NaozajZapis)
        ukladamNaozaj = False
    End Sub

    ''' <summary>
    ''' uloží aktuálne definiciu do súboru
    ''' </summary>
    Overrides Sub SaveToXml(ByVal AktualnyXmlSubor As String, ByVal NaozajZapis As Boolean)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If Me.Panel Is Nothing Then Exit Sub

            ' Any saving is skipped while neukladaj is set or the owning form has VypniUlozenie.
            If neukladaj Or (Me.Panel.lparenform IsNot Nothing AndAlso CType(Me.Panel.lparenform, bXtraForm).VypniUlozenie) Then Exit Sub
            Dim jeUlozeneZmeneOkna As Boolean = False
            If My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Directory.Exists Then
                Dim jeVychodziaDefinicia As Boolean = jePredddef
                Dim jeSpolocnaDefinicia As Boolean = False


                Dim menoDef As String = ""
                ' menoDef is the file name up to its first dot; for example, Faktury.xml gives
                ' Faktury, which names both the view and the definition folder.
                Dim ss1 = Split(My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Name, ".")
                If ss1.Length > 0 Then
                    menoDef = ss1(0)
                End If
                If TypeOf (Me.Panel) Is uPanelGrid Then
                    SaveFixFilter()
                End If

                ' Controls are written before any rights check, so the XML on disk is updated even
                ' when UlozitDef later turns False.
                CallByName(oPanel, "SaveControls", CallType.Method, AktualnyXmlSubor, menoDef)
                ' In design mode only the controls are saved and LayNew isn't touched.
                If Systemove.IsDesignMode Then Exit Sub


                Dim oform As bXtraForm
                ' The panel is either the form itself or a control whose ParentForm owns LayNew.
                If TypeOf oPanel Is bXtraForm Then
                    oform = CType(oPanel, bXtraForm)
                Else
                    oform = oPanel.ParentForm

                End If
                If oform IsNot Nothing Then
                    oform.LayNew.IsSaveFromMenu = IsSaveFromMenu
                    oform.LayNew.AktivnyPohlad = menoDef
                    oform.LayNew.JeSpolocny = False
                    Dim dSubor = NajdiVDefSubore(AktualnyXmlSubor, eKdeHladatDefSubor.vFileAndPath)
                    If dSubor IsNot Nothing Then
                        If dSubor.typObjektu = eTypDefSub.SpoločnýPredpripravený Then
                            jeSpolocnaDefinicia = True
                            oform.LayNew.JeSpolocny = True
                        End If
                        If dSubor.typObjektu = eTypDefSub.DefaultnýPredpripravený Then
                            jeVychodziaDefinicia = True
                        End If
                    End If

                    'testovanie práv na zápis pohľadu
                    Dim UlozitDef As Boolean = True
                    Dim UkladatNaMnozKrokov As Boolean = True
                    If oPanel.oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                        ' Users without the PovolitOpravuSpolocnychPohladov right can't save a
                        ' shared predefined definition, and this also blocks the multi-step mode
                        ' below.
                        If (oPanel.oAplikaciaData.AktualnyUzivatel.Pristup("PovolitOpravuSpolocnychPohladov") = ePristup.NePovoleny And jeSpolocnaDefinicia = True) Then
                            UlozitDef = False
                            UkladatNaMnozKrokov = False
                        End If
                    End If
                    'end testovanie práv

                    If jeSpolocnaDefinicia Or oPanel.oAplikaciaData.AktualnyUzivatel?.Skupina.SpolocneNastavenia Then
                        ' This block runs only for shared definitions or users whose group has
                        ' SpolocneNastavenia; otherwise UlozitDef stays True. In hidden mode, only
                        ' the login matching the Administrátor resource may save.
                        If oPanel.oAplikaciaData.NastaveniaFw.Global.SkrytyRezim = True AndAlso CType(oPanel.oAplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno <> My.Resources.Administrátor Then
                            UlozitDef = False
                        Else
                            ' In multi-step mode, a save happens only when it was started from the
                            ' menu and the rights allow it.
                            If oPanel.oAplikaciaData.NastaveniaFw.Global.NeukladatRozloznieOknaE = enumUladanieRozlozenia.UkladatNaMnozstveKrokov Then
                                If IsSaveFromMenu And UkladatNaMnozKrokov = True Then
                                    UlozitDef = True
                                Else
                                    UlozitDef = False
                                End If
                            Else
                                If (UlozitDef = True) Then
                                    If MenilRozlozenie Then
                                        ' In ask mode, a changed layout prompts the user;
                                        ' jeUlozeneZmeneOkna records that the question was asked,
                                        ' and LayNew.Uloz receives it negated as its last
                                        ' argument.
                                        If oPanel.oAplikaciaData.NastaveniaFw.Global.NeukladatRozloznieOknaE = enumUladanieRozlozenia.UkladatNaSpytanie Then
                                            If oform.LayNew.OtazkaNaUlozenieRozlozenia(menoDef, oform.Text) Then
                                                UlozitDef = True
                                            Else
                                                UlozitDef = False
                                            End If
                                            jeUlozeneZmeneOkna = True
                                        End If
                                    Else
                                        If oPanel.oAplikaciaData.NastaveniaFw.Global.NeukladatRozloznieOknaE = enumUladanieRozlozenia.UkladatNaZavretie Then
                                            UlozitDef = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    If ukladamNaozaj Then
                        UlozitDef = True
                    End If

                    ' Static format conditions are removed from the grid view before LayNew saves;
                    ' a missing view or condition collection ends the method here, which also
                    ' skips MenilosaRozlozenie.
                    If TypeOf (Me.Panel) Is uPanelGrid Then
                        Dim gview = CType(Me.Panel, uPanelGrid).GridView
                        If gview Is Nothing Then Exit Sub
                        Dim jst = gview.FormatConditions
                        If jst Is Nothing Then Exit Sub
                        jst.OdstranStaticke()
                    End If


                    If UlozitDef Then
                        suborOdlozenejObnovy = Nothing
                        ' LayNew saves only after the form's first layout load is over, and only
                        ' when the form uses LayNew.
                        If Not oform.PrvyKratNacitavamRozlozenie And oform.LayNewPouzit Then oform.LayNew.Uloz(jeSpolocnaDefinicia, jeVychodziaDefinicia, False, jeUlozeneZmeneOkna = False)
                    Else
                        ' When saving is declined, window positions are still stored and the grid
                        ' is reloaded from the file. The reload waits for ObnovOdlozeneRozlozenie
                        ' while the form saves on closing its selection window; otherwise it
                        ' happens at once.
                        Me.MenuRestDefaultForm()
                        oform.LayNew.UlozRozlozenieOknaPozicie()
                        If oform.UkladamRozlozeniePriZatvaraniVyberovehoOkna Then
                            suborOdlozenejObnovy = AktualnyXmlSubor
                        Else
                            ObnovNeulozenyPohlad(AktualnyXmlSubor)
                        End If
                    End If

                End If

            End If
            ' Reached whenever the path is non-empty and no early exit was taken, including when
            ' the target directory doesn't exist.
            MenilosaRozlozenie(False)
        End If
    End Sub

    ''' <summary>
    ''' Removes only the definition's folder beside the XML (named by the text before the first dot,
    ''' trimmed); the XML file itself is not deleted here. Unless preObnovu, the current and
    ''' previous definition references are dropped, so RestoreFromXml then has no previous
    ''' definition to save.
    ''' </summary>
    Overrides Sub zmazDef(ByVal MenoSuboru As String, ByVal preObnovu As Boolean)
        Dim adresa As String = My.Computer.FileSystem.GetFileInfo(MenoSuboru).DirectoryName
        Dim menoDef As String = ""
        Dim ss1 = Split(My.Computer.FileSystem.GetFileInfo(MenoSuboru).Name, ".")
        If ss1.Length > 0 Then
            menoDef = ss1(0)
        End If


        Dim sdel As String = Retazce.AddBs(Retazce.AddBs(adresa) & menoDef.Trim)

        If My.Computer.FileSystem.DirectoryExists(sdel) Then
            My.Computer.FileSystem.DeleteDirectory(sdel, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
        If Not preObnovu Then
            _aktualnyDefinicnySubor = Nothing
            PredoslyDefinicnySubor = Nothing
        Else
        End If
    End Sub

    ''' <summary>
    ''' NewMenoSuboru isn't used; the reset goes through the parent form's LayNew.
    ''' </summary>
    Overrides Sub ResetDef(ByVal NewMenoSuboru As String)
        Dim oex As bXtraForm = oPanel.ParentForm1
        oex.LayNew.ResetDefault()

    End Sub

    ''' <summary>
    ''' RenameDirectory takes only the new name, so the folder stays in the same directory. Nothing
    ''' is renamed when the old folder is missing or the new one already exists, but the definition
    ''' references are cleared either way.
    ''' </summary>
    Overrides Sub RenameDef(ByVal OldMenoSuboru As String, ByVal NewMenoSuboru As String)
        Dim adresa As String = My.Computer.FileSystem.GetFileInfo(OldMenoSuboru).DirectoryName
        Dim menoDef As String = ""
        Dim ss1 = Split(My.Computer.FileSystem.GetFileInfo(OldMenoSuboru).Name, ".")
        If ss1.Length > 0 Then
            menoDef = ss1(0)
        End If

        Dim star = Retazce.AddBs(Retazce.AddBs(adresa) & menoDef.Trim)
        ss1 = Split(My.Computer.FileSystem.GetFileInfo(NewMenoSuboru).Name, ".")
        If ss1.Length > 0 Then
            menoDef = ss1(0)
        End If

        Dim nov = Retazce.AddBs(Retazce.AddBs(adresa) & menoDef.Trim)
        If My.Computer.FileSystem.DirectoryExists(star) Then
            If Not My.Computer.FileSystem.DirectoryExists(nov) Then
                My.Computer.FileSystem.RenameDirectory(star, menoDef.Trim)
            End If
        End If
        _aktualnyDefinicnySubor = Nothing
        PredoslyDefinicnySubor = Nothing
    End Sub

    ''' <summary>
    ''' Records nazov as the active view before the parameterless overload refreshes the caption and
    ''' the menu entry.
    ''' </summary>
    Overrides Sub ZmenilRozlozenie(ByVal nazov As String)
        MyBase.ZmenilRozlozenie(nazov)
        If oPanel.ParentForm1 Is Nothing Then
            Exit Sub
        End If
        oPanel.ParentForm1.LayNew.AktivnyPohlad = nazov
        ZmenilRozlozenie()
    End Sub

    Overrides Sub ZmenilRozlozenie()
        MyBase.ZmenilRozlozenie()
        If oPanel.ParentForm1 Is Nothing Then
            Exit Sub
        End If

        Dim oex As bXtraForm = oPanel.ParentForm1
        zmennadpisokna(oex)

        ' Only forms hosted in a parent form, cast to bMDIMain, have a menu entry to update.
        If CType(oex, System.Windows.Forms.Form).ParentForm Is Nothing Then
            Exit Sub
        End If

        Dim ofrmMenu As bMDIMain = CType(oex, System.Windows.Forms.Form).ParentForm
        ' Only existing entries, keyed by the form's control Name, are updated; shared views get
        ' the _Spoločné resource appended.
        If ofrmMenu.LastClickedBar.ContainsKey(CType(oex, System.Windows.Forms.Control).Name) Then
            If oex.LayNew.JeSpolocny = True Then
                ofrmMenu.LastClickedBar(CType(oex, System.Windows.Forms.Control).Name) = oex.LayNew.AktivnyPohlad & My.Resources._Spoločné
            Else
                ofrmMenu.LastClickedBar(CType(oex, System.Windows.Forms.Control).Name) = oex.LayNew.AktivnyPohlad
            End If
        End If
    End Sub

    ''' <summary>
    ''' Caption rule for grid panels only. For example, PovodnyNadpis "Faktúry" and view "Moje" give
    ''' "Faktúry - Moje". The ZakladneRozlozenie text is removed from the view name first, and an
    ''' empty result leaves only the original caption.
    ''' </summary>
    Private Sub zmennadpisokna(ByVal lForm1 As bXtraForm)
        If lForm1.LayNew IsNot Nothing Then
            If Panel Is Nothing Then
            Else
                If TypeOf Panel Is uPanelGrid Then
                    Dim pnadpis As String = lForm1.LayNew.AktivnyPohlad
                    pnadpis = pnadpis.Replace(My.Resources.ZakladneRozlozenie, "")
                    Dim nd As String = If(Not String.IsNullOrEmpty(pnadpis), " - " & pnadpis, "")
                    ' If the stored original caption already ends with the same suffix, the suffix
                    ' is stripped so it doesn't appear twice.
                    If lForm1.PovodnyNadpis.EndsWith(nd) Then
                        lForm1.PovodnyNadpis = lForm1.PovodnyNadpis.ReplaceLast(nd, String.Empty)
                    End If
                    lForm1.Text = lForm1.PovodnyNadpis & nd
                    CType(Me.Panel, uPanelGrid).NastavPruh()
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Drops the panel reference after base disposal, so the manager no longer holds the panel.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
        If disposing Then
            oPanel = Nothing
        End If
    End Sub


End Class
