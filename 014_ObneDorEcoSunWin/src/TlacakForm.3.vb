' Drives the print form's choice of report parameter editors. Three report trees (all, current,
' favourites) share one node helper, which the SetHelperTo… methods point at a single tree.
' Focusing a report node calls PrepniAktualne, which saves and disposes the previous editors and
' creates new ones from the tree item's types. It places them on tab pages, while the tab-change
' handler loads each editor's values only the first time its page is shown. NeprepinajNic silences
' that handler while pages are rebuilt. The last-used node of each tree is read from a per-user
' text file at start and written back when the form closes.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports System.IO
Imports DevExpress.XtraBars.Docking


Partial Public Class TlacakForm
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Points the shared oNodeHelper at the "all" tree with its node list, item list, node to open
    ''' and start setting. The setter called last decides which tree the helper works on.
    ''' </summary>
    Private Sub SetHelperToVsetky()
        oNodeHelper.TreeList = TreeListVsetky
        oNodeHelper.ZoznamNode = oTlacakObjekt.ZoznamNodeVsetky
        oNodeHelper.ZoznamTlacakTree = oTlacakObjekt.ZoznamVsetky
        oNodeHelper.OtvorNodeCislo = oTlacakObjekt.OtvorNodeCisloVsetky
        oNodeHelper.NastaveniePoStarte = NastaveniePoStarteSpolocne
        oNodeHelper.PrvyVzozname = oTlacakObjekt.PrvyVzoznameVsetky
    End Sub

    ''' <summary>
    ''' The node to open depends on the start value. A result of 0 falls back to the node number
    ''' kept on oTlacakObjekt, and any other result is used directly as the node number (for
    ''' example, 5 opens node 5).
    ''' </summary>
    Private Sub SetHelperToAktualne()
        oNodeHelper.TreeList = TreeListAktualne
        oNodeHelper.ZoznamNode = oTlacakObjekt.ZoznamNodeAktualne
        oNodeHelper.ZoznamTlacakTree = oTlacakObjekt.ZoznamAktualne
        oNodeHelper.NastaveniePoStarte = GetNastaveniePoStarteGridove()
        If oNodeHelper.NastaveniePoStarte = 0 Then
            oNodeHelper.OtvorNodeCislo = oTlacakObjekt.OtvorNodeCisloAktualne
        Else
            oNodeHelper.OtvorNodeCislo = oNodeHelper.NastaveniePoStarte
        End If
        oNodeHelper.PrvyVzozname = oTlacakObjekt.PrvyVzoznameAktualne
    End Sub

    ''' <summary>
    ''' Starts from the stored grid start setting and returns it unchanged when there is no panel,
    ''' no focused object, or a focused object that is not a tDoklad. For a tDoklad it asks
    ''' DajCisloReportu for a report number based on the document type's report, passing the stored
    ''' setting as the second argument.
    ''' </summary>
    Private Function GetNastaveniePoStarteGridove() As Integer
        Dim icko As Integer = NastaveniePoStarteGridove
        If oTlacakObjekt.Panel Is Nothing Then Return icko

        If oTlacakObjekt.Panel.FocusedObject Is Nothing Then Return icko

        If TypeOf oTlacakObjekt.Panel.FocusedObject Is tDoklad Then
            ' These two node numbers pick the type's Report2 instead of Report. Only the Report
            ' branch goes through Typ with ?., so only that branch accepts a missing Typ.
            If oTlacakObjekt.OtvorNodeCisloAktualne = 132 Or oTlacakObjekt.OtvorNodeCisloAktualne = 161 Then
                icko = SpolFunES.DajCisloReportu(CType(oTlacakObjekt.Panel.FocusedObject, tDoklad).Typ.Report2, NastaveniePoStarteGridove, Nothing)
            Else
                icko = SpolFunES.DajCisloReportu(CType(oTlacakObjekt.Panel.FocusedObject, tDoklad).Typ?.Report, NastaveniePoStarteGridove, Nothing)
            End If
        End If

        Return icko
    End Function

#Region "Oblubene nastavenia ulohy"
    ''' <summary>
    ''' Same wiring as the "all" tree, but with the favourites lists and the favourites start
    ''' setting.
    ''' </summary>
    Private Sub SetHelperToOblubene()
        oNodeHelper.TreeList = TreeListOblubene
        oNodeHelper.ZoznamNode = oTlacakObjekt.ZoznamNodeOblubene
        oNodeHelper.ZoznamTlacakTree = oTlacakObjekt.ZoznamOblubene
        oNodeHelper.OtvorNodeCislo = oTlacakObjekt.OtvorNodeCisloOblubene
        oNodeHelper.NastaveniePoStarte = NastaveniePoStarteOblubene
        oNodeHelper.PrvyVzozname = oTlacakObjekt.PrvyVzoznameOblubene
    End Sub

#End Region

    ''' <summary>
    ''' Pri ukazovani formu je potrebne zavolat
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadMe()
        ''Forma sa objavi z designer-u
        If Not Systemove.IsDesignMode Then

            ''prednastavit zatvaranie okna
            Call ZamkniOkno(True)

            ''Naplnit combo datami, ktore v nich chceme mat
            If pTlacakParametreEcoSun.Panel Is Nothing Then
                ' Without a grid panel there is no "current" tab, so the form opens on tab 0
                ' ("all"). With a panel it opens on tab 1 ("current"). Select() moves keyboard
                ' focus into the tree on that tab.
                GroupAktualne.Visibility = LayoutVisibility.Never

                ''Prepnut na zalozku vsetky
                GroupTreeListy.SelectedTabPageIndex = 0
                TreeListVsetky.Select()
            Else
                GroupAktualne.Visibility = LayoutVisibility.Always

                ''Prepnut na zalozku aktualne
                GroupTreeListy.SelectedTabPageIndex = 1
                TreeListAktualne.Select()
            End If

            ''Prepnut naspat okno
            Call ZamkniOkno(False)

            ' The whole chain short-circuits, so the count and index checks run only when a
            ' parameter editor and a data source exist. The combo is then prefilled from the first
            ' record of the selected data source.
            If AktualneParametre IsNot Nothing AndAlso Not IsNothing(SelectedDataSource) AndAlso CType(SelectedDataSource, XPCollectionSun).Count > 0 AndAlso AktualneParametre.Controls.Count > 0 Then
                ' The exact runtime type is compared, so only a tPamELDP record, and not a
                ' subclass of it, triggers the prefill.
                If CType(SelectedDataSource, XPCollectionSun)(0).GetType Is GetType(tPamELDP) Then
                    Dim PamPracovnyPomer As tPamPracovnyPomer = CType(CType(SelectedDataSource, XPCollectionSun)(0), tPamELDP).PamPracovnyPomer
                    ' The combo is found by its control name inside the first child of the editor.
                    ' The editor created for this report must contain a CheckedComboBoxEdit with
                    ' exactly this name.
                    Dim oColEdit = CType(AktualneParametre.Controls(0).Controls("CheckedComboBoxEditPracovnyPomer"), CheckedComboBoxEdit)
                    ' The text is the employee's surname, first name and employment number, joined
                    ' with single spaces.
                    oColEdit.EditValue = PamPracovnyPomer.Zamestnanec.Priezvisko & " " & PamPracovnyPomer.Zamestnanec.Meno & " " & PamPracovnyPomer.Cislo
                End If
            End If
        End If

        ' This runs outside the design-mode check, so it also runs in the designer. The combo is
        ' bound to the user's setting and is then forced to Žiadny on every LoadMe, whatever the
        ' stored setting held.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditEnumDatumuTlace, GetType(eTlacDaumuNaTlacovke), "TlacDatumuNaTlacovke", VlastnyUow.AplikaciaDataEcoSun.Nastavenia.Uzivatel, False)
        BImageComboBoxEditEnumDatumuTlace.EditValue = eTlacDaumuNaTlacovke.Žiadny

        ' The print date always starts as the current date and time.
        BDateEditDatumTlace.EditValue = Date.Now

    End Sub

    ''' <summary>
    ''' Naviazanie objektu na ovladacie prvky
    ''' </summary>
    ''' <param name="lEditObject">objekt, ktory chceme editovat</param>
    ''' <param name="lTextEdit">editovany texteditbox</param>
    ''' <param name="lXpoField">atribut v xpo</param>
    ''' <remarks></remarks>
    Public Shared Sub BindXpoTextEdit(ByRef lEditObject As XPObjectObneDor, ByVal lTextEdit As TextEdit, ByVal lXpoField As String)
        ' The binding has formatting enabled, and MaxLength comes from the application's size
        ' metadata for this type and property. WinForms rejects a second binding of EditValue on
        ' the same editor, so each editor can be bound this way only once.
        With lTextEdit
            ''Naviazanie objektu na ovladacie prvky
            .DataBindings.Add(New Binding("EditValue", lEditObject, lXpoField, True))
            .Properties.MaxLength = lEditObject.oAplikaciaData.GetMaxPropertySize(lEditObject.GetType(), lXpoField, False)
        End With
    End Sub

#Region " Parametre "
    ''' <summary>
    ''' Empty hook that derived forms can override.
    ''' </summary>
    Public Overridable Sub StartParam()
    End Sub

#End Region

#Region " Spoloèné subrutiny "

    ''' <summary>
    ''' True shows the wait cursor. Once the form is shown, it also suspends drawing and opens a
    ''' BeginInit on the parameter layout. False undoes these steps in reverse order and restores
    ''' saveCursor. Calls must come in True/False pairs so that BeginInit and EndInit stay balanced.
    ''' </summary>
    Private Sub ZamkniOkno(ByVal coUrob As Boolean)
        If coUrob Then
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            If UzJeShown Then
                ModuleSuspendDrawing.SuspendDrawing(Me)

                CType(LayoutControlParametre, ISupportInitialize).BeginInit()

            End If
        Else
            If UzJeShown Then
                CType(LayoutControlParametre, ISupportInitialize).EndInit()
                ModuleSuspendDrawing.ResumeDrawing(Me)
            End If
            Cursor.Current = saveCursor
        End If

    End Sub
    ''' <summary>
    ''' The window title wins over the node name when it is not empty. For custom reports
    ''' (jeVlastny) the custom repx name is appended, e.g. "Title" and "Mine" give "Title / Mine".
    ''' </summary>
    Private Function GetLAkeNodeNazov(ByVal Ake As TlacakTreeItem) As String
        Dim lNazov As String = IIf(Not String.IsNullOrEmpty(Ake.OknoNadpis), Ake.OknoNadpis, Ake.NodeNazov).ToString
        If (Ake.TypStav = eTypStav.jeVlastny) Then
            lNazov = lNazov + " / " + Ake.NazovRepxVlastne
        End If
        Return lNazov
    End Function
    ''' <summary>
    ''' Removes each editor control from its container before disposing it, then sets the field to
    ''' Nothing. The other methods test these fields for Nothing to decide whether an editor exists.
    ''' </summary>
    Public Overridable Sub zahodlayouty()
        If AktualneParametreTlace IsNot Nothing Then
            Me.LCGroupParamTlace.Controls.Remove(AktualneParametreTlace)
            AktualneParametreTlace.Dispose()
            AktualneParametreTlace = Nothing
        End If

        If AktualneParametreZgridu IsNot Nothing Then
            Me.LCZgridu.Controls.Remove(AktualneParametreZgridu)
            AktualneParametreZgridu.Dispose()
            AktualneParametreZgridu = Nothing
        End If

        If AktualneParametre IsNot Nothing Then
            Me.LayoutControlParametre.Controls.Remove(AktualneParametre)
            AktualneParametre.Dispose()
            AktualneParametre = Nothing
        End If

        If AktualnePomocneParametre IsNot Nothing Then
            Me.LCNastavenia.Controls.Remove(AktualnePomocneParametre)
            AktualnePomocneParametre.Dispose()
            AktualnePomocneParametre = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Every path returns True, so the focus change requested by BeforeFocusNode is never blocked.
    ''' Before the form is shown, the item and tree are only remembered in LAke and
    ''' lbTreeListSimpleParametre, and no controls are built.
    ''' </summary>
    Private Function PrepniAktualne(ByVal Ake As TlacakTreeItem, ByVal bTreeListSimpleParametre As bTreeListSimpleParametre, ByVal zloadu As Boolean) As Boolean
        If Not UzJeShown Then
            LAke = Ake
            lbTreeListSimpleParametre = bTreeListSimpleParametre
            Return True
        End If

        ' SelectPage collects the page to activate at the end: the grid page if a grid editor is
        ' made, otherwise the custom page.
        SelectPage = Nothing

        ' Items without a node name, such as the empty item made for an untagged node, leave the
        ' current editors untouched.
        If Ake.NodeNazov Is Nothing Then
            Return True
        End If

        LabelZostava.Image = ImageList1.Images(Ake.ImageIndex)
        LabelZostava.OptionsToolTip.ToolTip = Ake.popis

        ' Removing and adding pages below can raise SelectedPageChanged. The flag makes the
        ' handler ignore those changes until the new editors are complete.
        NeprepinajNic = True
        ' zloadu lets a caller that already holds the window lock skip locking and unlocking here.
        If Not zloadu Then
            Call ZamkniOkno(True)
        End If
        Dim lNazov As String = GetLAkeNodeNazov(Ake)
        LabelZostava.Text = lNazov

        ' Only an editor that was shown has loaded values, so values are saved only when UzBolShow
        ' is set, before the editor is disposed.
        If AktualneParametreZgridu IsNot Nothing Then
            'ulozit vsekty problemove udaje
            If AktualneParametreZgridu.UzBolShow Then AktualneParametreZgridu.HodnotyUlozVsetky()
            Me.LCZgridu.Controls.Remove(AktualneParametreZgridu)
            AktualneParametreZgridu.Dispose()
            AktualneParametreZgridu = Nothing
        End If

        ' A grid editor fits only when the open panel matches the item's allowed panel: by its
        ' substitute type name or by its actual type. A missing substitute name falls through to
        ' the type comparison.
        If Not (pTlacakParametreEcoSun.Panel Is Nothing) AndAlso (pTlacakParametreEcoSun.Panel.NahradnyTypPreTlacak?.Equals(Ake.PovolenyGridPanel.Name) OrElse pTlacakParametreEcoSun.Panel.GetType() = Ake.PovolenyGridPanel) Then

            ' TlacakBaseEmpty is treated the same as no editor type at all.
            If Not Ake.GridEditor Is Nothing AndAlso Not Ake.GridEditor.Equals(GetType(TlacakBaseEmpty)) Then

                ' The editor types are built with the arguments (print parameters, tree item,
                ' application). Each GridEditor, Editor and TypParametrov type needs a constructor
                ' with that shape, or Activator throws MissingMethodException.
                Dim lArgM(2) As Object
                lArgM(0) = pTlacakParametreEcoSun
                lArgM(1) = Ake
                lArgM(2) = AplikaciaWinEcoSun

                AktualneParametreZgridu = CType(System.Activator.CreateInstance(Ake.GridEditor, lArgM), TlacakBase)
                AktualneParametreZgridu.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                AktualneParametreZgridu.Dock = DockStyle.Fill
                AktualneParametreZgridu.UzBolShow = False

                ' When the item has no custom editor, the grid editor references itself as its
                ' grid partner. Otherwise the custom editor receives this reference further down.
                If Not Ake.Editor Is Nothing AndAlso Not Ake.Editor.Equals(GetType(TlacakBaseEmpty)) Then
                Else
                    AktualneParametreZgridu.oTlacakEcoSunZGridu = AktualneParametreZgridu
                End If

                ' Settings are applied twice: first the item's grid parameters, then the panel's
                ' VX column mode, which is refreshed into MaVXkovyStlpce each time.
                AktualneParametreZgridu.PrepniNastavnia(Ake.GridoveParametre)
                MaVXkovyStlpce = pTlacakParametreEcoSun.Panel.MaVXkovyStlpce
                AktualneParametreZgridu.PrepniNastavnia(MaVXkovyStlpce)

                Me.LCZgridu.Controls.Add(AktualneParametreZgridu)
                ' The grid page is shown and becomes the page to select.
                LCZgridu.PageVisible = True
                SelectPage = LCZgridu
            Else
                LCZgridu.PageVisible = False
            End If
        Else
            ' Without a matching panel the grid page is hidden, and AktualneParametreZgridu stays
            ' Nothing from the disposal above.
            LCZgridu.PageVisible = False
        End If


        ' Same save-then-dispose order as for the grid editor, so values entered on the old custom
        ' page are kept.
        If AktualneParametre IsNot Nothing Then
            'ulozit vsekty problemove udaje
            If AktualneParametre.UzBolShow Then AktualneParametre.HodnotyUlozVsetky()
            Me.LCVlastne.Controls.Remove(AktualneParametre)
            AktualneParametre.Dispose()
            AktualneParametre = Nothing
        End If


        If Not Ake.Editor Is Nothing AndAlso Not Ake.Editor.Equals(GetType(TlacakBaseEmpty)) Then
            Dim lArgM(2) As Object
            lArgM(0) = pTlacakParametreEcoSun
            lArgM(1) = Ake
            lArgM(2) = AplikaciaWinEcoSun


            AktualneParametre = CType(System.Activator.CreateInstance(Ake.Editor, lArgM), TlacakBase)
            AktualneParametre.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            AktualneParametre.Dock = DockStyle.Fill

            AktualneParametre.UzBolShow = False


            ' The custom editor is linked to the grid editor, and its print type is copied onto
            ' the grid editor so both print the same way.
            If Not AktualneParametreZgridu Is Nothing Then
                AktualneParametre.oTlacakEcoSunZGridu = AktualneParametreZgridu
                AktualneParametre.oTlacakEcoSunZGridu.TypTlacenia = AktualneParametre.TypTlacenia
            End If

            ' Grid-specific settings apply only when a panel is open.
            If pTlacakParametreEcoSun.Panel IsNot Nothing Then
                AktualneParametre.PrepniNastavnia(Ake.GridoveParametre)
                MaVXkovyStlpce = pTlacakParametreEcoSun.Panel.MaVXkovyStlpce
                AktualneParametre.PrepniNastavnia(MaVXkovyStlpce)
            End If

            Me.LCVlastne.Controls.Add(AktualneParametre)

            ' Only one of the two pages is shown. With a matching panel and both editor types, the
            ' grid page is visible and the custom page is hidden, but the custom editor is still
            ' created and linked.
            If Not LCZgridu.PageVisible Then
                LCVlastne.PageVisible = True
            Else
                LCVlastne.PageVisible = False
            End If

            ' AktivnyTypParametrov is set here only for the custom page. For the grid page the
            ' page-change handler sets it.
            If Not LCZgridu.PageVisible Then
                AktivnyTypParametrov = eGroupNastavenieTlace.Vlastne
                SelectPage = LCVlastne
            End If
        Else
            LCVlastne.PageVisible = False
        End If


        ' The tree that raised the focus change receives the item's index. These three counters
        ' are what the closing handler writes to the settings file.
        If bTreeListSimpleParametre.Equals(TreeListAktualne) Then
            PoslednePouzitePocasBehuGridove = Ake.Index
        ElseIf bTreeListSimpleParametre.Equals(TreeListOblubene) Then
            PoslednePouzitePocasBehuOblubene = Ake.Index
        Else
            PoslednePouzitePocasBehuSpolocne = Ake.Index
        End If

        ' Helper parameters and print parameters are rebuilt after the main editors, still under
        ' the page-change suppression.
        PridajPomocneParametre(Ake)

        VyrobParamTlace(Ake)

        'prepni na default
        GroupNastavenia.SelectedTabPage = Nothing
        ' The page was cleared while the handler was silent. Setting SelectPage only after
        ' re-enabling it lets the handler run the first-show loading for the chosen page.
        NeprepinajNic = False

        If SelectPage IsNot Nothing Then
            GroupNastavenia.SelectedTabPage = SelectPage
        End If

        If Not zloadu Then
            Call ZamkniOkno(False)
        End If
        Return True
    End Function


    ''' <summary>
    ''' In the web app neither the helper page nor its editor is touched. Otherwise the old helper
    ''' editor calls LostPage to save its values if it was shown, and is then disposed.
    ''' </summary>
    Private Sub PridajPomocneParametre(ByVal lAke As TlacakTreeItem)
        If AplikaciaData.SpolocneAppData.JeWebApp Then
            Exit Sub
        End If
        If AktualnePomocneParametre IsNot Nothing Then
            If AktualnePomocneParametre.UzBolShow Then AktualnePomocneParametre.LostPage() 'ulozit vsekty problemove udaje
            Me.LCNastavenia.Controls.Remove(AktualnePomocneParametre)
            AktualnePomocneParametre.Dispose()
            AktualnePomocneParametre = Nothing
        End If
        ' A new helper editor is built from TypParametrov with the same three constructor
        ' arguments. The helper page is visible only when such a type exists.
        If lAke.TypParametrov IsNot Nothing Then
            Dim lArgM(2) As Object
            lArgM(0) = pTlacakParametreEcoSun
            lArgM(1) = lAke
            lArgM(2) = AplikaciaWinEcoSun


            AktualnePomocneParametre = CType(System.Activator.CreateInstance(lAke.TypParametrov, lArgM), TlacakBase)
            AktualnePomocneParametre.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            AktualnePomocneParametre.Dock = DockStyle.Fill

            AktualnePomocneParametre.UzBolShow = False

            Me.LCNastavenia.Controls.Add(AktualnePomocneParametre)

            LCNastavenia.PageVisible = True

        Else
            LCNastavenia.PageVisible = False
        End If
    End Sub


    ''' <summary>
    ''' Takes the current print-parameter control off its page. It is not disposed here, unlike in
    ''' zahodlayouty.
    ''' </summary>
    Public Sub VyrobParamTlace(ByVal lAke As TlacakTreeItem)
        If Not AktualneParametreTlace Is Nothing Then
            Me.LCGroupParamTlace.Controls.Remove(AktualneParametreTlace)
        End If

        ' Items without ParamTlace hide the print-parameter page and leave AktualneParametreTlace
        ' as it is.
        If Not lAke.ParamTlace Then
            LCGroupParamTlace.PageVisible = False
            Exit Sub
        End If


        ' Visibility depends on TypParametrov. When it is set, the control already held in
        ' AktualneParametreTlace is re-added and reset to not shown, rather than a new one being
        ' built.
        If lAke.TypParametrov IsNot Nothing Then

            AktualneParametreTlace.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            AktualneParametreTlace.Dock = DockStyle.Fill

            AktualneParametreTlace.UzBolShow = False

            Me.LCGroupParamTlace.Controls.Add(AktualneParametreTlace)

            LCGroupParamTlace.PageVisible = True

        Else
            LCGroupParamTlace.PageVisible = False
        End If

    End Sub

    'groupcontrol pre zoznamy s parametrami
    Private Sub GroupNastavenia_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles GroupNastavenia.SelectedPageChanged
        ' A Nothing page can arrive, for example after SelectedTabPage is cleared in
        ' PrepniAktualne. There is nothing to load for it.
        If e.Page Is Nothing Then
            Exit Sub
        End If

        If NeprepinajNic Then
            Exit Sub
        End If

        ' Leaving the helper page calls LostPage so the helper editor can store its values before
        ' another page takes over.
        If UzJeShown Then
            If e.PrevPage IsNot Nothing AndAlso e.PrevPage.Name.Equals(LCNastavenia.Name) Then
                If Not AktualnePomocneParametre Is Nothing Then
                    AktualnePomocneParametre.LostPage()
                End If
            End If
        End If

        Dim LCMazaj As String = e.Page.Name
        ' Pages are told apart by name. Each editor loads its values only on its first showing,
        ' tracked by UzBolShow. Button updates through ZmenTlacitka run on every visit.
        If LCMazaj.Equals(LCZgridu.Name) Then
            If Not AktualneParametreZgridu Is Nothing Then
                If Not AktualneParametreZgridu.UzBolShow Then
                    AktualneParametreZgridu.HodnotyNacitajVsetky()
                    AktualneParametreZgridu.PoShowGroup()
                    AktualneParametreZgridu.UzBolShow = True

                End If

                AktualneParametreZgridu.ZmenTlacitka()
                AktivnyTypParametrov = AktualneParametreZgridu.TypParametrov
            End If
        ElseIf LCMazaj.Equals(LCVlastne.Name) Then
            If Not AktualneParametre Is Nothing Then
                ' The custom editor also needs InicializujGroup before its values are loaded,
                ' which the grid editor does not call.
                If Not AktualneParametre.UzBolShow Then
                    AktualneParametre.InicializujGroup()
                    AktualneParametre.HodnotyNacitajVsetky()
                    AktualneParametre.PoShowGroup()
                    AktualneParametre.UzBolShow = True
                End If
                AktualneParametre.ZmenTlacitka()

                AktivnyTypParametrov = AktualneParametre.TypParametrov

            End If
        ElseIf LCMazaj.Equals(LCGroupParamTlace.Name) Then
            If Not AktualneParametreTlace Is Nothing Then
                ' The print-parameter editor loads no values here and is only marked as shown.
                If Not AktualneParametreTlace.UzBolShow Then AktualneParametreTlace.UzBolShow = True

                AktualneParametreTlace.ZmenTlacitka()
            End If
        ElseIf LCMazaj.Equals(LCNastavenia.Name) Then
            'pomocne parametre
            If Not AktualnePomocneParametre Is Nothing Then
                ' The helper editor is initialised but HodnotyNacitajVsetky is not called. It is
                ' also flagged as JeZiva on every visit.
                If Not AktualnePomocneParametre.UzBolShow Then
                    AktualnePomocneParametre.InicializujGroup()
                    AktualnePomocneParametre.PoShowGroup()
                    AktualnePomocneParametre.UzBolShow = True
                End If
                AktualnePomocneParametre.ZmenTlacitka()
                AktualnePomocneParametre.JeZiva = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reads the VX marking attribute from the XPO class info of the panel's object type. It needs
    ''' an open panel, and without the attribute MaVXkovyStlpce keeps its previous value.
    ''' </summary>
    Private Sub MaXkoveStlpce()
        Dim classInfo As DevExpress.Xpo.Metadata.XPClassInfo = pTlacakParametreEcoSun.Panel.Uow.GetClassInfo(pTlacakParametreEcoSun.Panel.ObjectType)
        If classInfo.HasAttribute(GetType(VXOznacAttribute)) Then MaVXkovyStlpce = DirectCast(classInfo.GetAttributeInfo(GetType(VXOznacAttribute)), VXOznacAttribute).VXkovy
    End Sub

#End Region
    'setup nodeov 
    Private Sub VytvorStrom(ByVal lNodeHelper As TlacakNodeHelper)
        ' Builds the tree in unbound mode between BeginUnboundLoad and EndUnboundLoad.
        lNodeHelper.TreeList.BeginUnboundLoad()
        Dim lListTreeNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Nothing


        ' A parent is looked up among nodes already created in this loop. A RodicIndex of -1, or a
        ' parent that has not been created yet, turns the item into a root node, so parents must
        ' come before their children in the list.
        For Each kvp As KeyValuePair(Of Integer, TlacakForm.TlacakTreeItem) In lNodeHelper.ZoznamTlacakTree
            lListTreeNode = Nothing
            If Not kvp.Value.RodicIndex = -1 Then
                If lNodeHelper.ZoznamNode.ContainsKey(kvp.Value.RodicIndex) Then
                    lListTreeNode = lNodeHelper.ZoznamNode(kvp.Value.RodicIndex)
                End If
            End If
            Dim lLazily As Boolean = False
            ' Only the favourites tree adds nodes with the lazy flag.
            If lNodeHelper.TreeList Is TreeListOblubene Then lLazily = True
            lListTreeNode = lNodeHelper.TreeList.NodePridaj(kvp.Value, lListTreeNode, lLazily)
            ' Keying by Index makes a later item with the same Index replace the earlier node in
            ' the lookup.
            lNodeHelper.ZoznamNode(kvp.Value.Index) = lListTreeNode
        Next

        ' TreeList.Nodes holds only root-level nodes, so only the first level is expanded.
        For Each ListTreeNode As DevExpress.XtraTreeList.Nodes.TreeListNode In lNodeHelper.TreeList.Nodes
            ListTreeNode.Expanded = True
        Next

        lNodeHelper.TreeList.EndUnboundLoad()
    End Sub


    ''' <summary>
    ''' Shared by all three trees. Leaf nodes, and parent nodes whose item is MaVlastne, switch the
    ''' editors. Other parent nodes only take focus. The sender is passed on so PrepniAktualne can
    ''' tell which tree's last-used counter to update.
    ''' </summary>
    Private Sub TreeListGridove_BeforeFocusNode(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.BeforeFocusNodeEventArgs) Handles TreeListVsetky.BeforeFocusNode, TreeListAktualne.BeforeFocusNode, TreeListOblubene.BeforeFocusNode
        If e.Node Is Nothing Then
            Exit Sub
        End If
        Dim lPomNodeTlacak As Object = e.Node.Tag
        ' An untagged node gets an empty TlacakTreeItem, and PrepniAktualne leaves the editors
        ' unchanged for it.
        Dim Ake As TlacakTreeItem = If(lPomNodeTlacak Is Nothing, New TlacakTreeItem, CType(lPomNodeTlacak, TlacakTreeItem))
        If Not e.Node.HasChildren Or Ake.TypStav = eTypStav.MaVlastne Then
            e.CanFocus = PrepniAktualne(Ake, sender, False)
        Else
            e.CanFocus = True
        End If
    End Sub


    Public Sub New()
        ' -1 marks the "all" counter as not yet loaded. NacitajObnovene checks for it.
        PoslednePouzitePocasBehuSpolocne = -1
        typStuba = 0
        SelectedDataSource = Nothing
        NeprepinajNic = False
        ZmenaModulov = False
        DatumZistovaniaStavu = Date.MinValue
        EditObject = Nothing
        PomOdkladaciObjektPreTlacak = New OdkladaciObjektPreTlacak()
        nechcemOblubene = False
        UzJeShown = False
        NeotvaratExportTlace = False
        PribalitAjPrilohyKariet = False
        NechcemGroupVsetky = True
        SelectPage = Nothing
        MaVXkovyStlpce = CType(-1, VXOznacAttribute.TypOznacovaniaVX)
        Prezerac = False
        PovodnaNavigacia = 1
        UzPrepolSpolocne = False
        AktivnyTypParametrov = eGroupNastavenieTlace.Nedefinovane
        UzPrepolAktualne = False
        UzPrepolOblubene = False

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' File name example: login "abc", panel control "GridA", empty postfix gives
    ''' "abc_GridA_Parametre.xml" in LayNew.Cesta. Without a panel it is "abc_Parametre.xml", so
    ''' each panel keeps its own last-used nodes. Despite the extension, the content is
    ''' semicolon-separated text.
    ''' </summary>
    Private Function GetLPathParamPametane() As String
        If oTlacakObjekt.oTlacakParametreEcoSun.Panel IsNot Nothing Then
            Return Path.Combine(Me.LayNew.Cesta, CType(AplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno & "_" & CType(oTlacakObjekt.oTlacakParametreEcoSun.Panel, Control).Name & oTlacakObjekt.oTlacakParametreEcoSun.Panel.DC_Postfix & "_Parametre.xml")
        Else

            Return Path.Combine(Me.LayNew.Cesta, CType(AplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno & "_Parametre.xml")
        End If
    End Function


#Region "zadat default hodnoty a nacitat aku chceme combo"
    'zadat default hodnoty
    Public Overridable Sub SetNastaveniePoStarte()
        ' Skipped in the web app. Otherwise the file's counters become the start settings used by
        ' the SetHelperTo… methods.
        If AplikaciaData.SpolocneAppData.JeWebApp Then Exit Sub
        NacitajObnovene()
        NastaveniePoStarteSpolocne = PoslednePouzitePocasBehuSpolocne
        NastaveniePoStarteGridove = PoslednePouzitePocasBehuGridove
        NastaveniePoStarteOblubene = PoslednePouzitePocasBehuOblubene
    End Sub

    ''' <summary>
    ''' Expects "all;grid;favourites", where the third part is optional. For example, "3;7" sets the
    ''' all and grid counters to 3 and 7 and leaves the favourites counter as it was.
    ''' </summary>
    Public Sub NacitajObnovene()
        Dim lCesta As String = GetLPathParamPametane()
        If File.Exists(lCesta) Then
            Dim lText As String = My.Computer.FileSystem.ReadAllText(lCesta)
            If Not String.IsNullOrEmpty(lText) Then
                Dim lCasti() As String = lText.Split(";"c)
                If lCasti.Length >= 2 Then
                    Try
                        PoslednePouzitePocasBehuSpolocne = CInt(lCasti(0))
                        PoslednePouzitePocasBehuGridove = CInt(lCasti(1))
                        If lCasti.Length > 2 Then
                            PoslednePouzitePocasBehuOblubene = CInt(lCasti(2))
                        End If
                    Catch ex As Exception
                        ' A part that CInt cannot convert ends parsing. Counters set before it
                        ' keep their values, and the "all" counter becomes 0.
                        PoslednePouzitePocasBehuSpolocne = 0
                    End Try
                End If
            End If
        End If
        ' Still -1 means no usable file: missing, empty, or fewer than two parts. The counters
        ' still at -1 are then reset to 0.
        If (PoslednePouzitePocasBehuSpolocne = -1) Then
            PoslednePouzitePocasBehuSpolocne = 0
            If PoslednePouzitePocasBehuGridove = -1 Then PoslednePouzitePocasBehuGridove = 0
            If PoslednePouzitePocasBehuOblubene = -1 Then PoslednePouzitePocasBehuOblubene = 0
        End If

    End Sub

#End Region
    'ak plati vypinac .. tak promennu nastavim na False ,bez vypinace ho nechavam na programom spravovanej hodnote
    Public Sub zmenVypinac(ByVal hodnotaLicencie As Boolean, ByRef hodonotaVyditelnosti As Boolean, ByVal HlavnaViditelnost As Boolean)
        ' Can only switch the flag off. If the licence or the main visibility is False the flag
        ' becomes False, and when both are True the caller's value stays unchanged.
        If hodnotaLicencie = False Then hodonotaVyditelnosti = False
        If HlavnaViditelnost = False Then hodonotaVyditelnosti = False

    End Sub

    ''' <summary>
    ''' Without an override it returns False, the default value of a Boolean function.
    ''' </summary>
    Public Overridable Function PreverLicencie(ByVal bezhlasky As Boolean, ByVal koho As eAplikaciaTyp) As Boolean

    End Function

    Private Sub frmParametre_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Changes to the parameter object are committed before anything else runs on closing.
        VlastnyUow.CommitChanges ''Pre istotu sa uloz Parameter objekt
        Call ukonc()

        ' With typStuba 0 the three counters are written to the same file NacitajObnovene reads,
        ' replacing its content. For example, 3, 7 and 2 are stored as "3;7;2". Favourites are
        ' saved at the same time.
        If typStuba = 0 Then
            Dim lCesta As String = GetLPathParamPametane()
            Dim lText As String = String.Format("{0};{1};{2}", PoslednePouzitePocasBehuSpolocne, PoslednePouzitePocasBehuGridove, PoslednePouzitePocasBehuOblubene)
            My.Computer.FileSystem.WriteAllText(lCesta, lText, False)
            If OblubeneHelper IsNot Nothing Then OblubeneHelper.UlozOblubene()
        End If

        ' Window position is saved no matter what typStuba is.
        LayNew.OknoPoziciaUloz()


        If oTlacakObjekt IsNot Nothing AndAlso oTlacakObjekt.Panel IsNot Nothing Then
            ' The grid is refreshed only when an open panel exists and the print parameters
            ' request it.
            If oTlacakObjekt.oTlacakParametreEcoSun?.RefreshGridu Then oTlacakObjekt.Panel.RefreshGrid()
        End If


    End Sub

#Region "Load form"
    ''' <summary>
    ''' pri loaden hodim do comba vsetky typy
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmParametre_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' LoadMe runs before the design-mode check, because it has its own guard.
        LoadMe()
        LayNew.OknoPoziciaNacitaj()

        If Systemove.IsDesignMode Then Exit Sub

        'schovanie ked to nechcem videt
        LCNastavenia.PageVisible = False
        ' Helper and print-parameter pages start hidden. PrepniAktualne shows them when the chosen
        ' report needs them.
        LCGroupParamTlace.PageVisible = False

        ' Without a grid panel no grid editor can apply, so that page is hidden too.
        If Not oTlacakObjekt Is Nothing AndAlso pTlacakParametreEcoSun.Panel Is Nothing Then LCZgridu.PageVisible = False

        ' BezVsetkychZalozky hides both the "all" and the favourites tabs.
        If oTlacakObjekt.oTlacakParametreEcoSun.BezVsetkychZalozky Then
            GroupVsetky.Visibility = LayoutVisibility.Never
            GroupOblubene.Visibility = LayoutVisibility.Never
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Builds the helper's tree first, then passes the same helper to Poprepinaj.
    ''' </summary>
    Private Sub UrobNodes(ByVal lAktivnyNode As TlacakNodeHelper)
        VytvorStrom(lAktivnyNode)
        Poprepinaj(lAktivnyNode)
    End Sub

End Class
