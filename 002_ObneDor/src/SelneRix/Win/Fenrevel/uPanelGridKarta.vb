' A card grid panel that filters cards by the selected warehouse, saves and restores its price and
' warehouse view settings in a file, and prepares new or copied cards before their edit form
' opens. RestoreControls reads the file through PomObjPreGridSkladoveKarty into the price selector
' VyberTypuCeny1 and ParametrePreCeny, and SaveControls writes the same values back. A warehouse
' change updates ParametrePreCeny, rebuilds the grid filter in NastavCriteriaPanelu and then
' raises ZmenaSkladu. Before a new card is edited, KartyPredEditForm checks rights and the chosen
' warehouse and fills oPomocnyObjekt.ObjectKartaSklad, from a catalog pick or by direct entry. The
' PredEditFormCreate handler then chooses the edit object type and form.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid


#Region " ======================================================== Public "

    ''' <summary>
    ''' Casts the deleted object to tKarta and returns when it is Nothing; it never sets
    ''' CancelDelete or adds to HlaskaMazania, so it does not stop a delete.
    ''' </summary>
    Private Sub uPanelGridPol_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        Dim oKarta = CType(DeleteObject, tKarta)
        If oKarta Is Nothing Then Exit Sub
    End Sub

    ''' <summary>
    ''' The base panel deletes first; the parent document is flagged only when this panel sits on a
    ''' GridKarta form whose ParentDoklad is set.
    ''' </summary>
    Protected Overrides Sub DeleteRow(rowDataObject As Fw.Data.XPObjectObneDor)
        MyBase.DeleteRow(rowDataObject)
        If TypeOf Me.ParentForm Is GridKarta Then
            If ParentForm IsNot Nothing Then
                Dim oDoklad = CType(ParentForm, GridKarta).ParentDoklad
                If oDoklad IsNot Nothing Then
                    ' Flags the parent document that cards were removed. ParentDoklad must be a
                    ' tDokladFenrevelShop or the cast throws.
                    CType(oDoklad, tDokladFenrevelShop).BoliKartyOdstranene = True
                End If
            End If
        End If
    End Sub
#End Region

#Region " ======================================================== Private "
    ''' <summary>
    ''' URobi v tomto akom poradi: Cize ako na formy
    ''' Nastaví Skl OID
    ''' Zapne - Vypne obrazky   
    ''' Prepise hodnoty zo slovnika
    ''' </summary>
    Private Sub NastavFilterSkladu()
        ' Settings are filled first so that MamNacitane and VybranySkladOid below reflect the
        ' saved state.
        NastavHodnotyFilterSkladu()  ' mal by urobit OID latku aby neurobilo to iné zobrazenie
        ' With nothing loaded, or no saved warehouse, Guid.Empty is passed; the warehouse
        ' EditValueChanged handler maps an empty Oid to VsetkySklady.
        If Not PomObjPreGridSkladoveKarty.MamNacitane Then
            VyberSkladuHelper.NastavVybranySklad(Guid.Empty)
        Else
            If DataSpolFun.MaHodnotu(PomObjPreGridSkladoveKarty.VybranySkladOid) Then
                VyberSkladuHelper.NastavVybranySklad(PomObjPreGridSkladoveKarty.VybranySkladOid)
            Else
                VyberSkladuHelper.NastavVybranySklad(Guid.Empty)
            End If
        End If
        ' The picture switch is applied only when a picture helper exists.
        If oFwObrazkovyHelper IsNot Nothing Then oFwObrazkovyHelper.ZapniVypniObrazky(PomObjPreGridSkladoveKarty.ObrazkyZapnute)
        ' Runs last, so a warehouse forced by the price parameters wins over the saved one.
        If ParametrePreCeny IsNot Nothing AndAlso ParametrePreCeny.PotlacitNastavenieGridu Then
            VyberSkladuHelper.NastavVybranySklad(ParametrePreCeny.OidSkladu)
        End If
    End Sub

    ''' <summary>
    ''' Passes straight to the base panel; the price and warehouse state is restored only by the
    ''' single-argument overload.
    ''' </summary>
    Public Overrides Sub RestoreControls(AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub


    ''' <summary>
    ''' Base restore runs first, then the price selector is initialised; defaults and file values
    ''' apply only when the grid settings are not suppressed by ParametrePreCeny.
    ''' </summary>
    Public Overloads Overrides Sub RestoreControls(ByVal AkySubor As String)

        MyBase.RestoreControls(AkySubor)
        VyberTypuCeny1.Inicializuj(ParametrePreCeny, Me, oAplikaciaData, Uow, BarEditItemCenaPopEdit, "")
        If ParametrePreCeny IsNot Nothing AndAlso Not ParametrePreCeny.PotlacitNastavenieGridu Then
            ' Switches to BarEditItemSklad2, the editor whose EditValueChanged is handled in this
            ' class.
            BarEditItemSklad = BarEditItemSklad2
            ' Retail level without VAT is set before the file is read, so these defaults stay when
            ' the file name is empty or the file is missing.
            VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = eCenoveHladiny.MaloobchodnU
            VyberTypuCeny1.BCheckEditSDph.Checked = False
            ParametrePreCeny.CenovaHladina = eCenoveHladiny.MaloobchodnU
            If Not String.IsNullOrEmpty(AkySubor) Then
                PomObjPreGridSkladoveKarty.Subor = AkySubor
                ' Restores only from an existing file; MamNacitane is set so that
                ' NastavFilterSkladu later uses the saved warehouse.
                If My.Computer.FileSystem.FileExists(PomObjPreGridSkladoveKarty.Subor) Then
                    PomObjPreGridSkladoveKarty.Nacitaj()
                    PomObjPreGridSkladoveKarty.MamNacitane = True
                    ' An empty saved warehouse key leaves the current selection untouched.
                    If Not PomObjPreGridSkladoveKarty.VybranySkladOid = Guid.Empty Then VyberSkladuHelper.NastavVybranySklad(PomObjPreGridSkladoveKarty.VybranySkladOid)
                    VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = CType(PomObjPreGridSkladoveKarty.typCenyZobr, eCenoveHladiny)
                    VyberTypuCeny1.BCheckEditSDph.Checked = PomObjPreGridSkladoveKarty.sDph
                    If PomObjPreGridSkladoveKarty.lZaDatum = DateTime.MinValue Then PomObjPreGridSkladoveKarty.zaAktDatum = True
                    VyberTypuCeny1.BCheckEditKDnesnemuDatumu.Checked = PomObjPreGridSkladoveKarty.zaAktDatum
                    VyberTypuCeny1.BDateEditDatumPodKDnesnemuDatumu.EditValue = PomObjPreGridSkladoveKarty.lZaDatum
                    ParametrePreCeny.CenaVypocet = CType(PomObjPreGridSkladoveKarty.CenaVypocet, eDphVypocet)
                    ParametrePreCeny.ZaDatum = CDate(IIf(PomObjPreGridSkladoveKarty.zaAktDatum, Now, PomObjPreGridSkladoveKarty.lZaDatum))
                    ' Called after all selector values are set so the price column name matches
                    ' them.
                    VyberTypuCeny1.DajNazovStlpca()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the field _lParametrePreCeny, then passes ParametrePreCeny to the price selector
    ''' again and refreshes its column name.
    ''' </summary>
    Public Sub ObnovStlpceCeny()
        _lParametrePreCeny = Nothing
        VyberTypuCeny1.priradNoveParametre(ParametrePreCeny)
        VyberTypuCeny1.DajNazovStlpca()
    End Sub
    ''' <summary>
    ''' Besides what the base hides, removes the button for a new card from the catalog.
    ''' </summary>
    Public Overrides Sub SkrytAZakazatEditTlacitka()
        MyBase.SkrytAZakazatEditTlacitka()
        BarButtonItemNovaKartaZKatalogu.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Passes straight to the base panel; only the single-argument overload writes the price and
    ''' warehouse file.
    ''' </summary>
    Public Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub

    ''' <summary>
    ''' Adds nothing to the base form load.
    ''' </summary>
    Public Overrides Sub ParentFormLoad(sender As Object, e As EventArgs)
        MyBase.ParentFormLoad(sender, e)
    End Sub
    ''' <summary>
    ''' Writes back the values that RestoreControls reads, under the same suppression check, so a
    ''' saved file round-trips through both methods.
    ''' </summary>
    Public Overloads Overrides Sub SaveControls(ByVal AkySubor As String)
        MyBase.SaveControls(AkySubor)
        If ParametrePreCeny IsNot Nothing AndAlso Not ParametrePreCeny.PotlacitNastavenieGridu Then
            If Not String.IsNullOrEmpty(AkySubor) Then
                PomObjPreGridSkladoveKarty.Subor = AkySubor
                ' The warehouse key is stored only when the bar editor holds a value; otherwise
                ' the previously stored key is written again.
                If DataSpolFun.MaHodnotu(BarEditItemSklad.EditValue) Then PomObjPreGridSkladoveKarty.VybranySkladOid = VyberSkladuHelper.VybranyKluc
                PomObjPreGridSkladoveKarty.typCenyZobr = CInt(VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue)
                PomObjPreGridSkladoveKarty.sDph = VyberTypuCeny1.BCheckEditSDph.Checked
                PomObjPreGridSkladoveKarty.zaAktDatum = VyberTypuCeny1.BCheckEditKDnesnemuDatumu.Checked
                ' CDate of an empty editor value gives DateTime.MinValue, which RestoreControls
                ' later turns back into current-date mode.
                PomObjPreGridSkladoveKarty.lZaDatum = CDate(VyberTypuCeny1.BDateEditDatumPodKDnesnemuDatumu.EditValue)
                PomObjPreGridSkladoveKarty.CenaVypocet = CInt(ParametrePreCeny.CenaVypocet)
                If oFwObrazkovyHelper IsNot Nothing Then
                    PomObjPreGridSkladoveKarty.ObrazkyZapnute = oFwObrazkovyHelper.ObrazkyZapnute
                End If
                ' Saves after every field is copied; a partial copy would be written if Uloz ran
                ' earlier.
                PomObjPreGridSkladoveKarty.Uloz()
            Else
                ' With no file name the object is still saved, using whatever Subor it already
                ' holds.
                PomObjPreGridSkladoveKarty.Uloz()
            End If
        End If
    End Sub
    ''' <summary>
    ''' CriteriaOperator.And skips Nothing operands, so a missing parent criteria or variant
    ''' criteria leaves just the warehouse criteria.
    ''' </summary>
    Public Sub NastavCriteriaPanelu()

        Dim oCriteria As CriteriaOperator = Nothing
        If Rezim = ePanelRezim.VyberObject Or Rezim = ePanelRezim.PrvyObjekt Then
            ' In selection modes the parent form must be a bXtraForm; its GridFormParam criteria
            ' replace the variant criteria.
            oCriteria = CriteriaOperator.And(CriteriaVyberSkladu, CType(ParentForm, bXtraForm).GridFormParam.Criteria)
        Else
            oCriteria = CriteriaOperator.And(CriteriaVyberSkladu, tKarta.VariantCriteria(ADE))
        End If
        ' Subclasses may replace or extend the combined criteria here before it is applied.
        DoplnCriteria(oCriteria)

        ' In the DlzkovyKlic and DlzkovyVyber modes the criteria is built but neither applied nor
        ' used to update the status bar.
        If Not (Rezim = ePanelRezim.DlzkovyKlic OrElse Rezim = ePanelRezim.DlzkovyVyber) Then
            If TypeOf (DataSource) Is XPServerCollectionSourceSun Then
                CType(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = oCriteria
            End If

            ' For a LINQ source the where clause is set and the grid's DataSource is cleared and
            ' reassigned so it binds to the source again.
            If IsLinqDatasource Then
                QueryHelper.SetWhere(oCriteria)
                GridControl.DataSource = Nothing
                GridControl.DataSource = LinqIFSource
            End If
            ' An empty selected key means no single warehouse, so the first entry of ZoznamSkladov
            ' becomes AktualnySklad.
            Dim oVybraneOidSklad = VyberSkladuHelper.VybranyKluc
            With CType(oPomocnyObjekt, PomocnyObjektKarty)
                .AktualnySklad = IIf(oVybraneOidSklad = Guid.Empty, Uow.GetObjectByKey(Of tSklad)(ZoznamSkladov(0).Oid, False), Uow.GetObjectByKey(Of tSklad)(oVybraneOidSklad, False))
                .VybraneOidSklad = oVybraneOidSklad
            End With
            ObnovStatusBar()
        End If
    End Sub
    ''' <summary>
    ''' Empty hook; ByRef lets an override swap the whole criteria, not only add to it.
    ''' </summary>
    Protected Overridable Sub DoplnCriteria(ByRef criteriaOperator As CriteriaOperator)
    End Sub

    ''' <summary>
    ''' Late-bound on sender; values that are not ListSklad are ignored. An empty Oid means all
    ''' warehouses and is never treated as unbound.
    ''' </summary>
    Private Sub BarEditItemSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemSklad2.EditValueChanged
        If TypeOf sender.EditValue Is ListSklad Then
            Dim oSklad As ListSklad = sender.EditValue
            If oSklad.Oid = Guid.Empty Then
                ParametrePreCeny.SkladNeviazany = False
                ParametrePreCeny.VsetkySklady = True
            Else
                ParametrePreCeny.SkladNeviazany = oSklad.Neviazany
                ParametrePreCeny.VsetkySklady = False

            End If
            ' The filter is reapplied before ZmenaSkladu is raised, so listeners see the grid
            ' already filtered for the new warehouse.
            NastavCriteriaPanelu()
            RaiseEvent ZmenaSkladu(oSklad.Oid)
        End If
    End Sub

    ''' <summary>
    ''' For new objects the edit type starts as the panel's ObjectType; on the generic tKarta grid
    ''' it is narrowed by the IDKarty stored in ObjectKartaSklad by the PredEditForm helpers.
    ''' </summary>
    Private Sub uPanelGridKarta_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        If EDP.EditMod = EditMod.NovyObjekt Then
            EDP.EditObjectType = ObjectType
            If ObjectType Is GetType(tKarta) Then
                If oPomocnyObjekt IsNot Nothing AndAlso (oPomocnyObjekt.ObjectKartaSklad IsNot Nothing AndAlso TypeOf (oPomocnyObjekt.ObjectKartaSklad) Is ObjectKartaSklad) Then
                    Dim oCharakter As eCharakterKarty = CType(oPomocnyObjekt.ObjectKartaSklad, ObjectKartaSklad).IDKarty
                    EDP.EditObjectType = tKarta.dajTypKarty(oCharakter)
                End If
            End If
        End If

        ' The catalog card editor is the default form.
        Dim oTyp As Type = GetType(EditKatalogKarta)
        ' The EAN form flag is one-shot: it is cleared here so the next edit uses the normal
        ' choice.
        If ZobrazitEditFormEAN Then
            oTyp = GetType(EditEAN)
            ZobrazitEditFormEAN = False
        ElseIf TypeOf EDP.EditObject Is tKarta AndAlso CType(EDP.EditObject, tKarta).Katalog IsNot Nothing Then
            ' Main variant items open the variant editor unless LorreRex is set.
            If CType(EDP.EditObject, tKarta).Katalog.VariantTyp = CType(tKatalog.eVariantTyp.Sumarny, tKatalog.eVariantTyp) Then
                ' When LorreRex is set, main variant cards keep the default catalog card editor.
                If Not ADE.SpolocneAppData.LorreRex Then
                    oTyp = GetType(EditKartaVariant)
                End If
            End If
        End If

        EditForm = oTyp
    End Sub

    ''' <summary>
    ''' Price change action.
    ''' </summary>
    Private Sub BarButtonItemZC_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZC.ItemClick
        ZmenCeny()
    End Sub

    ''' <summary>
    ''' Price move action.
    ''' </summary>
    Private Sub BarButtonItemPC_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPC.ItemClick
        PresunCeny()
    End Sub
#End Region

#Region " ======================================================== Public "

    ''' <summary>
    ''' Opens a catalog picker that lists only catalog items with no card yet in the chosen
    ''' warehouse; a cancel or no selection sets nespusti.
    ''' </summary>
    Private Sub KartyPredEditFormVyberZKatalogu(EditMod As EditMod, SkladList As SkladItem, ByRef nespusti As Boolean)
        Dim oCharakter As eCharakterKarty
        oCharakter = Charakter
        Dim oKartaGridFormParam As New GridFormParametre()

        ' The subquery drops every catalog item that already has a tKarta pointing to it in this
        ' warehouse.
        Dim oCriteriaSklad As CriteriaOperator = CriteriaOperator.Parse("Not [<tKarta>][^.Oid = Katalog.Oid And Sklad.Oid = ?]", SkladList.Oid)
        Dim oCriteriaCharakter As CriteriaOperator = Nothing
        Dim oNazovKarty As String = ""
        oPomocnyObjekt.ObjectKartaSklad = New ObjectKartaSklad()
        oPomocnyObjekt.ObjectKartaSklad.EditForm = EditForm
        oPomocnyObjekt.ObjectKartaSklad.Sklad = SkladList.Oid
        oKartaGridFormParam.RezimFormu = eFormRezim.Vyber
        oKartaGridFormParam.PanelRezim = ePanelRezim.VyberObject
        ' Typed grids, such as a stock card grid, also limit the picker to their own Charakter and
        ' name it in the title; the generic grid leaves the name empty.
        If Not ObjectType Is GetType(tKarta) Then
            oCriteriaCharakter = CriteriaOperator.Parse("Charakter = ?", oCharakter)
            oNazovKarty = oCharakter.ToString.ToLower
        End If
        oKartaGridFormParam.Criteria = CriteriaOperator.And(oCriteriaSklad, oCriteriaCharakter, tKatalog.VariantCriteria(oAplikaciaData))

        Dim oFormVyberZKatalogu As New GridKatalogVyber(oAplikaciaWin, oKartaGridFormParam)
        oFormVyberZKatalogu.Text = String.Format("Katalóg - výberte kartu ({0}) ktorá sa zavedie do skladu: {1} - {2}", oNazovKarty, SkladList.Cislo, SkladList.Nazov)
        Dim oVysledok As DialogResult = oFormVyberZKatalogu.ShowDialog()
        ' Both a confirmed dialog and a picked row are required; otherwise the grid is refreshed
        ' and the edit is cancelled.
        If oVysledok = DialogResult.OK And oFormVyberZKatalogu.GridPanel.VybranyObject IsNot Nothing Then
            With CType(oPomocnyObjekt.ObjectKartaSklad, ObjectKartaSklad)
                .Sklad = SkladList.Kluc
                .DphSadzba = CType(oFormVyberZKatalogu.GridPanel.VybranyObject, tKatalog).DphSadzba
                .MJ = CType(oFormVyberZKatalogu.GridPanel.VybranyObject, tKatalog).MJ
                .NepouzitPamatanuHodnotu = True
                ' The picked VAT rate and unit are remembered as defaults for the next direct
                ' entry; missing values are stored as Guid.Empty.
                oPomocnyObjekt.PoslednaDphSadzbaOid = If(.DphSadzba IsNot Nothing, .DphSadzba.Oid, Guid.Empty)
                oPomocnyObjekt.PoslednaMJOid = If(.MJ IsNot Nothing, .MJ.Oid, Guid.Empty)
                .KartaKatalog = CType(oFormVyberZKatalogu.GridPanel.VybranyObject, XPObjectBase).Oid
                .IDKarty = CType(oFormVyberZKatalogu.GridPanel.VybranyObject, tKatalog).Charakter
                .NovyKatalog = False
            End With
        Else
            RefreshGrid()
            nespusti = True
        End If
        ' The picker is disposed on both paths.
        oFormVyberZKatalogu.Dispose()
    End Sub
    ''' <summary>
    ''' Fills ObjectKartaSklad for a card entered without a catalog pick; only a cancelled type
    ''' choice sets nespusti.
    ''' </summary>
    Private Sub KartyPredEditFormPriameZadanie(EditMod As EditMod, SkladList As SkladItem, ByRef nespusti As Boolean)

        oPomocnyObjekt.ObjectKartaSklad = New ObjectKartaSklad()
        With oPomocnyObjekt.ObjectKartaSklad
            .EditForm = EditForm
            .Sklad = SkladList.Kluc
            .KartaKatalog = Guid.Empty
            ' A new card reuses the VAT rate and unit remembered from the previous catalog pick,
            ' when present.
            If EditMod = EditMod.NovyObjekt Then
                If oPomocnyObjekt.PoslednaDphSadzbaOid <> Guid.Empty Then
                    .DphSadzba = CType(Uow.GetObjectByKey(Of tDphSadzba)(oPomocnyObjekt.PoslednaDphSadzbaOid), tDphSadzba)
                End If
                If oPomocnyObjekt.PoslednaMJOid <> Guid.Empty Then
                    .MJ = CType(Uow.GetObjectByKey(Of tMJ)(oPomocnyObjekt.PoslednaMJOid), tMJ)
                End If
            End If
            ' A copy of a card that has a catalog keeps the source's Charakter and is flagged as a
            ' catalog copy; other copies fall through to the new-catalog path.
            If EditMod = EditMod.KopiaObjektu AndAlso EditKarta IsNot Nothing AndAlso EditKarta.Katalog IsNot Nothing Then
                .KopiaKatalog = True
                .IDKarty = EditKarta.Katalog.Charakter
                .NoveCislo = Hladanie
            Else
                .NovyKatalog = True
                ' The generic grid asks the user for the card type; typed grids map their object
                ' type to a fixed Charakter.
                Select Case ObjectType
                    Case GetType(tKarta)
                        Dim oEditKatalogVolbaTypuNovejKarty As New EditKatalogVolbaTypuNovejKarty(ParentForm)
                        Dim oVysledok As DialogResult = oEditKatalogVolbaTypuNovejKarty.ShowDialog
                        If oVysledok = DialogResult.OK Then
                            .IDKarty = oEditKatalogVolbaTypuNovejKarty.Charakter
                            .NoveCislo = Hladanie
                            oEditKatalogVolbaTypuNovejKarty.Dispose()
                        Else
                            oEditKatalogVolbaTypuNovejKarty.Dispose()
                            nespusti = True
                            Exit Sub
                        End If
                    Case GetType(tKartaSkladova)
                        .IDKarty = eCharakterKarty.Skladová
                    Case GetType(tKartaNeskladova)
                        .IDKarty = eCharakterKarty.Neskladová
                    Case GetType(tKartaObal)
                        .IDKarty = eCharakterKarty.obal
                    Case GetType(tKartaKomis)
                        .IDKarty = eCharakterKarty.komis
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Acts only on new and copied objects: it checks agenda rights, requires one specific
    ''' warehouse, then dispatches by RezimNovejKarty; other modes do nothing.
    ''' </summary>
    Public Overloads Sub KartyPredEditForm(ByVal EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        If EditMod = EditMod.NovyObjekt Or EditMod = EditMod.KopiaObjektu Then

            Dim opravnenieAgendy As eOpravnenieAgendaUzivatelPZ = Uow.DajOpravnenieAgendaN(Nothing, ObjectType)
            If opravnenieAgendy = eOpravnenieAgendaUzivatelPZ.Nema Then
                Info.Vystraha("Nemáte oprávnenie zadávať nové záznamy!")
                nespusti = True
                Exit Sub
            End If
            Dim SkladList As SkladItem = VyberSkladuHelper.GetVybranySklad()

            ' A missing selection or the all-warehouses item cannot take a card, so the edit is
            ' cancelled with a warning.
            If SkladList IsNot Nothing AndAlso SkladList.Vsetky = False Then
                Select Case RezimNovejKarty
                    Case eRezimNovaKarta.VyberZKatalogu
                        KartyPredEditFormVyberZKatalogu(EditMod, SkladList, nespusti)
                    Case eRezimNovaKarta.PriameZadanie
                        KartyPredEditFormPriameZadanie(EditMod, SkladList, nespusti)
                End Select
            Else
                Info.Vystraha("Pred založením karty musí byť zvolený sklad!")
                nespusti = True
            End If
        End If
    End Sub

#End Region
End Class
End Namespace
