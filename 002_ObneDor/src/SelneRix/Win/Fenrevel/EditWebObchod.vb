' Controls which parts of an edit form are visible, based on a type and a processing kind chosen
' in two combo boxes and on global settings. On load, a new record gets the first price option
' preselected, data setup runs, and then NastavTaby builds the layout. NastavTaby first puts the
' items it manages into a baseline state. The processing kind then decides which tab groups
' appear, and the type unhides its own items. A folder button lets the user pick a directory, and
' the chosen path is handed back to the form through a queued call.
Option Explicit On
Option Strict On
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditWebObchod
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region "Init"

#Region "InitDesign"

    ''' <summary>
    ''' Works in three passes: reset to a baseline, unhide tab groups by processing kind, then
    ''' unhide items by type. The baseline resets cover most of the items that the later branches
    ''' change.
    ''' </summary>
    Private Sub NastavTaby()
        ' With Option Strict, CType unboxes the combo's EditValue to the enum. An empty EditValue
        ' (Nothing) converts to the enum's zero value, not to an error.
        Dim tt As tWebObchod.eTyp = CType(BImageComboBoxEditTyp.EditValue, tWebObchod.eTyp)
        Dim ds As tWebObchod.eTypSpracovania = CType(BImageComboBoxEditDruh.EditValue, tWebObchod.eTypSpracovania)
        ' Typ1 content and the whole tabbed group start visible with a header. The SMail branches
        ' and Case Else turn them off again.
        BLayoutControlItemTyp1.ContentVisible = True
        BTabbedGroupObchody.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ' The export-tag and VAT-rate items start hidden. Only ElComm with SkladoveKarty shows
        ' them again.
        SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layOdstranLokalneXmlPoOdoslani, layExportovaneTagy, layExportovaneTagyVratanePopisu, layDphSadzbaZakladna, laySadzbaDphZnizena}, False, False)
        BTabbedGroupObchody.ShowTabHeader = DevExpress.Utils.DefaultBoolean.True
        ' Every tab page is hidden first, so only the groups chosen for ds below become visible. A
        ' kind with no Case here leaves every page hidden.
        For Each tp As DevExpress.XtraLayout.LayoutGroup In BTabbedGroupObchody.TabPages
            tp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Next
        Select Case ds
            Case tWebObchod.eTypSpracovania.SkladoveKarty
                BLayoutControlGroupKartyExp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case tWebObchod.eTypSpracovania.Objednavky
                BLayoutControlGroupObjednavkyImp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case tWebObchod.eTypSpracovania.Organizacie
                BLayoutControlGroupOrganizacie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case tWebObchod.eTypSpracovania.CenovePonuky
                BLayoutControlGroupCenovePonuky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case tWebObchod.eTypSpracovania.StavyObjednavok
                BLayoutControlGroupStavyObj.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' ObjektyExp is the only kind that shows several groups at once: KartyExp,
            ' ObjednavkyImp and CenovePonuky. With all three on screen, it also drops the tab
            ' header.
            Case tWebObchod.eTypSpracovania.ObjektyExp
                BTabbedGroupObchody.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
                BLayoutControlGroupKartyExp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlGroupObjednavkyImp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlGroupCenovePonuky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End Select
        ' Read once and used twice: for BLayoutControlItem9 here, and for the stock-only check box
        ' in the WebJet branch.
        Dim bUseElcomPost = ADE.Nastavenia.Global.FenrevelModulyBaseLinker
        ' Baseline: the Cena, Cennik, Ceny, Varianty, FTP, Mena, DalsieSklady and related items
        ' start with hidden content. The type branches below unhide only the items they use.
        BCheckEditExportKarietExportovatIbaStavyLayout.ContentVisible = False
        BLayoutControlItem9.ContentVisible = bUseElcomPost
        BLayoutControlItemKartyObrazky.ContentVisible = False
        SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BLayoutControlItemCena.ContentVisible = False
        BLayoutControlItemCennik.ContentVisible = False
        BLayoutControlItemCeny.ContentVisible = False
        BLayoutControlItemCenyNeprihlaseny.ContentVisible = False
        BLayoutControlItemCenySklady.ContentVisible = False
        BLayoutControlItemPoSkladoch.ContentVisible = False
        BLayoutControlItemExportovatPlatne.ContentVisible = False
        layGenerovatPrazdneTagy.ContentVisible = False
        layVyradit.ContentVisible = False
        BLayoutControlItemKartyExpOdberatelskeCeny.ContentVisible = False
        BLayoutControlItemKartyExpOdberatelskeCenyAjZlavy.ContentVisible = False
        ' Ceny is restored to visible with its default caption because the SMail branch removes it
        ' and the SMailLc branch renames it. Without this reset, running the method again for
        ' another type would keep either change. Its content stays hidden until a branch sets
        ' ContentVisible.
        BLayoutControlItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLayoutControlItemCeny.Text = "Ceny"
        layVarianty.ContentVisible = False
        layFTP.ContentVisible = False
        layMena.ContentVisible = False
        BLayoutControlItem4.ContentVisible = False
        BLayoutControlItemDalsieSklady.ContentVisible = False
        ' True only for order processing with Shoptet or ElComm. For example, ElComm with
        ' Objednavky shows layObjZalozitNovuOrgAkRozdielnyEmail, while ElComm with SkladoveKarty
        ' hides it.
        Dim bZbierkaObjednavokOutlook = ds = tWebObchod.eTypSpracovania.Objednavky AndAlso (tt = tWebObchod.eTyp.Shoptet OrElse tt = tWebObchod.eTyp.ElComm)
        SetVisibility(layObjZalozitNovuOrgAkRozdielnyEmail, bZbierkaObjednavokOutlook, bZbierkaObjednavokOutlook)
        BLayoutControlItemObjNenajdenaPolBodkova.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' Each array element is itself an IEnumerable of layout items, so whole item collections
        ' are hidden in one call. Only ElComm with Objednavky shows these two collections again.
        SetVisibility(New IEnumerable(Of DevExpress.XtraLayout.BaseLayoutItem)() {prvkyObjTypyDoklSk, prvkyObjTypyDoklEu}, False, False)
        ' Both flags are the Pohoda test itself, so this item is shown for Pohoda and hidden for
        ' every other type, whatever ds is.
        SetVisibility(BLayoutControlItemObjImpTypDokladuPO, tt = tWebObchod.eTyp.Pohoda, tt = tWebObchod.eTyp.Pohoda)
        ' Shown by default. ElComm and Bestxml hide it through SetVisibility, and Pedas and
        ' Winstrom hide it through Visibility.
        SetVisibility(layCisloNeskladovejKartyPrePolozkuZlavy, True, True)
        ' Type-specific options all start hidden. Only the WebJet, ElComm, Pedas and Bestxml
        ' branches open any of them again.
        SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layObjednavkyLinkNaStiahnutieXML, layExportKarietExportovatIbaStavy, layKartyIdSkladuEshopu, layKartyIbaZmenene, layExportStavovObjExportovatPoZmeneStavu, layExportovanieKategorie, layObjKrajina, layTestovaciMod, layPocetObjednavokNaJedenRequest, layExportovatSkupinoveKartyAkoVarianty, layNerozpisovatStavyPoSkladoch}, False, False)
        Select Case tt
            Case tWebObchod.eTyp.iMex
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCena.ContentVisible = True
                BLayoutControlItemCennik.ContentVisible = True
            Case tWebObchod.eTyp.Nayax, tWebObchod.eTyp.Pohoda
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCena.ContentVisible = True
                BLayoutControlItemCennik.ContentVisible = True
            Case tWebObchod.eTyp.WebJet
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCena.ContentVisible = True
                BLayoutControlItemCennik.ContentVisible = True
                ' WebJet adds to the shared price items: the stock-only check box (only when
                ' FenrevelModulyBaseLinker is set), DalsieSklady, BLayoutControlItem4 and category
                ' export.
                BCheckEditExportKarietExportovatIbaStavyLayout.ContentVisible = bUseElcomPost
                BLayoutControlItemDalsieSklady.ContentVisible = True
                BLayoutControlItem4.ContentVisible = True
                layExportovanieKategorie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case tWebObchod.eTyp.Shoptet
                'ObjektyShoptet
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemKartyObrazky.ContentVisible = True
                BLayoutControlItemCeny.ContentVisible = True
                BLayoutControlItemPoSkladoch.ContentVisible = True
                BLayoutControlItemExportovatPlatne.ContentVisible = True
                BLayoutControlItemKartyExpOdberatelskeCeny.ContentVisible = True
                BLayoutControlItemKartyExpOdberatelskeCenyAjZlavy.ContentVisible = True
                ' The variants item appears for Shoptet only when the global
                ' FenrevelModulyVarianty setting is on. Otherwise it keeps its hidden baseline.
                If ADE.Nastavenia.Global.FenrevelModulyVarianty Then layVarianty.ContentVisible = True
                If ds = tWebObchod.eTypSpracovania.SkladoveKarty Then
                    layGenerovatPrazdneTagy.ContentVisible = True
                End If
                ' For Shoptet, Vyradit is offered for SkladoveKarty and Organizacie, while empty
                ' tags and FTP are offered for SkladoveKarty only. For example, Shoptet with
                ' Objednavky shows none of the three.
                If ds = tWebObchod.eTypSpracovania.SkladoveKarty Or ds = tWebObchod.eTypSpracovania.Organizacie Then
                    layVyradit.ContentVisible = True
                End If
                layFTP.ContentVisible = ds = tWebObchod.eTypSpracovania.SkladoveKarty
            ' Outlook and OutlookRegex have empty branches, so they keep the baseline. Unlike Case
            ' Else, they leave the tabbed group visible.
            Case tWebObchod.eTyp.Outlook
            Case tWebObchod.eTyp.SMail, tWebObchod.eTyp.SMailLc
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCena.ContentVisible = True
                BLayoutControlItemCenySklady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemKartyExpOdberatelskeCeny.ContentVisible = True
                BLayoutControlItemKartyExpOdberatelskeCenyAjZlavy.ContentVisible = True
                ' SMail removes the Ceny item from the layout. SMailLc keeps it, under the caption
                ' "Ďalšie ceny", together with DalsieSklady and BLayoutControlItem4.
                If tt = tWebObchod.eTyp.SMail Then
                    BLayoutControlItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    BLayoutControlItemCeny.ContentVisible = True
                    BLayoutControlItemCeny.Text = "Ďalšie ceny"
                    BLayoutControlItem4.ContentVisible = True
                    BLayoutControlItemDalsieSklady.ContentVisible = True
                End If
                ' Both SMail variants hide the Typ1 content and the tab header. They show the
                ' KartyExp and ObjednavkyImp groups whatever ds is, plus ObjNenajdenaPolBodkova.
                BLayoutControlItemTyp1.ContentVisible = False
                BTabbedGroupObchody.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
                BLayoutControlGroupKartyExp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlGroupObjednavkyImp.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemObjNenajdenaPolBodkova.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case tWebObchod.eTyp.OutlookRegex
            Case tWebObchod.eTyp.QuickSol, tWebObchod.eTyp.ElComm
                'ObjImpQuickSol, ObjImpElComm
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCena.ContentVisible = True
                ' FTP is offered for QuickSol and ElComm only when ds is SkladoveKarty or
                ' StavyObjednavok. The array literal is tested against ds with Contains.
                layFTP.ContentVisible = {tWebObchod.eTypSpracovania.SkladoveKarty, tWebObchod.eTypSpracovania.StavyObjednavok}.Contains(ds)
                If tt = tWebObchod.eTyp.ElComm Then
                    If ds = tWebObchod.eTypSpracovania.SkladoveKarty Then
                        layMena.ContentVisible = True
                    End If
                    SetVisibility(layCisloNeskladovejKartyPrePolozkuZlavy, False, False)
                    ' ElComm opens different options per kind. For Objednavky: the XML link,
                    ' country and document-type groups. For SkladoveKarty: the tag, VAT, category
                    ' and variant items. For StavyObjednavok: export after state change.
                    If ds = tWebObchod.eTypSpracovania.Objednavky Then
                        SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layObjednavkyLinkNaStiahnutieXML,
                                      layObjKrajina}, True, True)
                        SetVisibility(New IEnumerable(Of DevExpress.XtraLayout.BaseLayoutItem)() {prvkyObjTypyDoklSk, prvkyObjTypyDoklEu}, True, True)
                    ElseIf ds = tWebObchod.eTypSpracovania.SkladoveKarty Then
                        SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layOdstranLokalneXmlPoOdoslani,
                                      layExportovaneTagy, layExportovaneTagyVratanePopisu,
                                      layDphSadzbaZakladna, laySadzbaDphZnizena,
                                      layExportovanieKategorie, layExportovatSkupinoveKartyAkoVarianty, layNerozpisovatStavyPoSkladoch}, True, True)
                    ElseIf ds = tWebObchod.eTypSpracovania.StavyObjednavok Then
                        SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layExportStavovObjExportovatPoZmeneStavu}, True, True)
                    End If
                End If
            Case tWebObchod.eTyp.Pedas
                'ObjImpPedas
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCena.ContentVisible = True
                layFTP.ContentVisible = True
                ' Pedas and Winstrom take layGenerovatPrevadzky and the discount-item field out of
                ' the layout through Visibility. Pedas alone also opens its three stock-card
                ' options.
                layGenerovatPrevadzky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                layCisloNeskladovejKartyPrePolozkuZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layExportKarietExportovatIbaStavy, layKartyIdSkladuEshopu, layKartyIbaZmenene}, True, True)
            Case tWebObchod.eTyp.Winstrom
                'ObjImpWinstrom
                SimpleLabelItemCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemCena.ContentVisible = True
                layFTP.ContentVisible = True
                layGenerovatPrevadzky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                layCisloNeskladovejKartyPrePolozkuZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case tWebObchod.eTyp.Bestxml
                'ObjImpXmlBest
                SetVisibility(layCisloNeskladovejKartyPrePolozkuZlavy, False, False)
                ' Bestxml hides the discount-item field and opens the XML link, test mode and
                ' orders-per-request items.
                SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {
                    layObjednavkyLinkNaStiahnutieXML,
                    layTestovaciMod, layPocetObjednavokNaJedenRequest},
                    True, True)
            Case Else
                ' Any type without its own Case hides the whole tabbed group, so no tab page shows
                ' even if ds chose one above.
                BTabbedGroupObchody.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select
        ' Runs last, after every tab and item visibility change above, to clear the layout
        ' control's IsTabChanged flag.
        BLayoutControlMain.IsTabChanged = False
    End Sub

    Private Sub InicializaciaData()
        NastavAlzaFeed()
    End Sub

    Private Sub InicializaciaDesign()
        NastavTaby()
        ' The AjZlavy check box is enabled only while OdberatelskeCeny is checked, taken from the
        ' state at initialisation time.
        BCheckEditKartyExpOdberatelskeCenyAjZlavy.Enabled = BCheckEditKartyExpOdberatelskeCeny.Checked
        BButtonEditParametreClickEshop.Text = lec.ClickEshopIdProjektu
    End Sub

    Private Sub EditWebObchod_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' In the designer the handler stops here, so no settings or combo values are read.
        If Systemove.IsDesignMode Then Exit Sub
        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            ' The count check avoids an index error when the price combo has no items. The
            ' preselection applies only to new records.
            If BImageComboBoxEditKartyExpCena.Properties.Items.Count > 0 Then
                BImageComboBoxEditKartyExpCena.SelectedItem = BImageComboBoxEditKartyExpCena.Properties.Items(0)
            End If
        End If
        ' Data setup first, then layout, so NastavTaby reads the combo values as they stand after
        ' the preselection above.
        InicializaciaData()
        InicializaciaDesign()
    End Sub

#End Region

#End Region

#Region "Click a tlacidla"


    Private Sub BButtonEditKartyExpAdresar_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditKartyExpAdresar.ButtonClick

        ' The picker is rooted at My Computer and starts at the path already in the field.
        ' Cancelling leaves the field unchanged.
        Dim fd As New System.Windows.Forms.FolderBrowserDialog()
        fd.RootFolder = System.Environment.SpecialFolder.MyComputer
        fd.ShowNewFolderButton = True
        fd.Description = "Adresár"
        fd.SelectedPath = BButtonEditKartyExpAdresar.Text

        If fd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' BeginInvoke posts the call to the form's message queue, so AktualizujFormularCesta
            ' receives the path after this click handler has returned.
            BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), New Object() {fd.SelectedPath})
        End If

    End Sub


#End Region

End Class
End Namespace
