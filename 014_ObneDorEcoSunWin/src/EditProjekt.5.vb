' Shows or hides the project editor's fields according to the selected category and subcategory,
' and sets up the cost, defect, supplier and checklist panels. The visibility routine first hides
' fourteen layout items and then reveals a fixed set for each category name; names match
' case-insensitively because Option Compare Text applies to every string = in this file. Four
' helpers put a control into one of four layout groups with its caption hidden. InitNORTEVIK
' creates three complaint panels and binds their editors by property name, and InitAtb builds the
' checklist panel from EditObjectProjekt and its Uow.
Option Compare Text

Imports DevExpress.Diagram.Core
Imports DevExpress.Docs
Imports DevExpress.Pdf
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraPrinting.BarCode
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi

Partial Public Class EditProjekt
    Inherits _frmEditDetail


    ''' <summary>
    ''' Because the fourteen items start hidden, each branch below lists only what it reveals. An
    ''' empty category lookup, or a name that matches no branch, leaves all fourteen hidden.
    ''' </summary>
    Private Sub AktualizujZobrazeniePoli()
        'schovam vsetko
        LayoutControlItemPodPodKategoria.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemPodPodKategoria2.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemVazba.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemDalsieSpracovanie.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemBalenie.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemCisloFarby.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemSirkaRole.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemCasTrasa.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemTrasa.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemMaterial.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemHrubka.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemSablona.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemFarebnost.Visibility = Utils.LayoutVisibility.Never
        LayoutControlItemPovrchovaUprava.Visibility = Utils.LayoutVisibility.Never

        ' MaHodnotu comes first, and AndAlso skips the CType cast when the lookup is empty.
        ' Example: a category equal to the Digitálna_tlač resource and a subcategory "konica"
        ' reveal Farebnost, PovrchovaUprava, Material, PodPodKategoria, PodPodKategoria2, Vazba
        ' and DalsieSpracovanie, which is seven items, while the other seven stay hidden.
        If MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = My.Resources.Digitálna_tlač Then
            LayoutControlItemFarebnost.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemPovrchovaUprava.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemMaterial.Visibility = Utils.LayoutVisibility.Always

            ' Konica or Xerox add both sub-subcategory items and the binding and
            ' further-processing items. None of the digital subcategory branches reveal SirkaRole
            ' except the three below.
            If MaHodnotu(BLookUpPodkategoria.EditValue) AndAlso (CType(BLookUpPodkategoria.EditValue, tPodKategoriaPripadu).Nazov = "Konica" Or CType(BLookUpPodkategoria.EditValue, tPodKategoriaPripadu).Nazov = "Xerox") Then
                LayoutControlItemPodPodKategoria.Visibility = Utils.LayoutVisibility.Always
                LayoutControlItemPodPodKategoria2.Visibility = Utils.LayoutVisibility.Always
                LayoutControlItemVazba.Visibility = Utils.LayoutVisibility.Always
                LayoutControlItemDalsieSpracovanie.Visibility = Utils.LayoutVisibility.Always

            ElseIf (MaHodnotu(BLookUpPodkategoria.EditValue) AndAlso CType(BLookUpPodkategoria.EditValue, tPodKategoriaPripadu).Nazov = "Welsalio") OrElse (MaHodnotu(BLookUpPodkategoria.EditValue) AndAlso CType(BLookUpPodkategoria.EditValue, tPodKategoriaPripadu).Nazov = "Skanska") Then
                LayoutControlItemPodPodKategoria.Visibility = Utils.LayoutVisibility.Always
                LayoutControlItemSirkaRole.Visibility = Utils.LayoutVisibility.Always

            ElseIf MaHodnotu(BLookUpPodkategoria.EditValue) AndAlso CType(BLookUpPodkategoria.EditValue, tPodKategoriaPripadu).Nazov = "Ploter" Then
                LayoutControlItemPodPodKategoria2.Visibility = Utils.LayoutVisibility.Always
                LayoutControlItemSirkaRole.Visibility = Utils.LayoutVisibility.Always

            Else
                LayoutControlItemSirkaRole.Visibility = Utils.LayoutVisibility.Always
            End If

        ElseIf MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = My.Resources.Ofsetová_tlač Then
            LayoutControlItemVazba.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemDalsieSpracovanie.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemBalenie.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemCisloFarby.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemFarebnost.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemPovrchovaUprava.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemMaterial.Visibility = Utils.LayoutVisibility.Always

        ElseIf MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = My.Resources.Sieťotlač Then
            LayoutControlItemCisloFarby.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemFarebnost.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemPovrchovaUprava.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemMaterial.Visibility = Utils.LayoutVisibility.Always

        ElseIf MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = "Tampoprint" Then
            LayoutControlItemCisloFarby.Visibility = Utils.LayoutVisibility.Always

        ElseIf MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = "Laser" Then
            LayoutControlItemPodPodKategoria.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemCasTrasa.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemMaterial.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemSablona.Visibility = Utils.LayoutVisibility.Always

        ElseIf MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = My.Resources.Fréza Then
            LayoutControlItemTrasa.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemMaterial.Visibility = Utils.LayoutVisibility.Always

        ElseIf MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = My.Resources.Ražba Then
            LayoutControlItemPodPodKategoria.Visibility = Utils.LayoutVisibility.Always

        ElseIf MaHodnotu(BLookUpKategoria.EditValue) AndAlso CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov = "Styrodur" Then
            LayoutControlItemCisloFarby.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemHrubka.Visibility = Utils.LayoutVisibility.Always
            LayoutControlItemSablona.Visibility = Utils.LayoutVisibility.Always

        End If

        ' Repaints the form so that the visibility changes take effect at once.
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Adds ctrl to LayoutControlGroupNaklady and uses pole as both caption and name suffix. For
    ''' example, pole "Naklady" gives Text "Naklady" and Name "LayNaklady". The control fills the
    ''' item's client area, and the caption is hidden, so the text is only an identifier.
    ''' </summary>
    Private Function CreateLayoutItemNaklady(pole As String, ctrl As Control) As LayoutControlItem
        Dim Ret As LayoutControlItem

        Ret = LayoutControlGroupNaklady.AddItem(pole, ctrl)
        Ret.Text = pole
        Ret.Name = "Lay" & pole
        Ret.FillControlToClientArea = True
        Ret.TextVisible = False
        Return Ret
    End Function

    ''' <summary>
    ''' Same construction as CreateLayoutItemNaklady, but the target is LayoutControlGroupChyby.
    ''' </summary>
    Private Function CreateLayoutItemChyby(pole As String, ctrl As Control) As LayoutControlItem
        Dim Ret As LayoutControlItem

        Ret = LayoutControlGroupChyby.AddItem(pole, ctrl)
        Ret.Text = pole
        Ret.Name = "Lay" & pole
        Ret.FillControlToClientArea = True
        Ret.TextVisible = False
        Return Ret
    End Function

    ''' <summary>
    ''' Same construction, targeting LayoutControlGroupNakladyDodavatel.
    ''' </summary>
    Private Function CreateLayoutItemDodavatel(pole As String, ctrl As Control) As LayoutControlItem
        Dim Ret As LayoutControlItem

        Ret = LayoutControlGroupNakladyDodavatel.AddItem(pole, ctrl)
        Ret.Text = pole
        Ret.Name = "Lay" & pole
        Ret.FillControlToClientArea = True
        Ret.TextVisible = False
        Return Ret
    End Function

    ''' <summary>
    ''' Same construction, targeting LayoutControlGroupCheckList.
    ''' </summary>
    Private Function CreateLayoutItemCheckList(pole As String, ctrl As Control) As LayoutControlItem
        Dim Ret As LayoutControlItem

        Ret = LayoutControlGroupCheckList.AddItem(pole, ctrl)
        Ret.Text = pole
        Ret.Name = "Lay" & pole
        Ret.FillControlToClientArea = True
        Ret.TextVisible = False
        Return Ret
    End Function

    ''' <summary>
    ''' Every call replaces uPanelNaklady, uPanelChyby and uPanelDodavatel with new panel instances
    ''' and binds their editors. The bindings belong to these new instances.
    ''' </summary>
    Private Sub InitNORTEVIK()
        uPanelNaklady = New PanelReklamacieNaklady
        uPanelChyby = New PanelReklamacieChyby
        uPanelDodavatel = New PanelReklamacieDodavatel

        ' Each call pairs an editor with a property name given as a string. A misspelled name is
        ' not caught at compile time, so these strings must follow any rename of the edited
        ' object's properties.
        BindXpoTextEdit(uPanelNaklady.BTextEditFaktury, "Faktury")
        BindXpoTextEdit(uPanelNaklady.BCalcEditPocetVratenychDielov, "PocetVratenychDielov")
        BindXpoTextEdit(uPanelNaklady.BCalcEditCenaMaterialuZakaznik, "CenaMaterialuZakaznik")
        BindXpoTextEdit(uPanelNaklady.BCalcEditCenaTriedeniaZakaznik, "CenaTriedeniaZakaznik")
        BindXpoTextEdit(uPanelNaklady.BCalcEditCenaReklPausaluZakaznik, "CenaReklPausaluZakaznik")
        BindXpoTextEdit(uPanelNaklady.BCalcEditCenaMaterialuInterna, "CenaMaterialuInterna")
        BindXpoTextEdit(uPanelNaklady.BCalcEditCenaTriedeniaInterna, "CenaTriedeniaInterna")
        BindXpoTextEdit(uPanelNaklady.BCalcEditSumaCienReklamacie, "SumaCienReklamacie")

        ' Each defect type has its own piece-count property with the PocetChybnychKusov prefix.
        ' The memo holds free-text sorting notes.
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaMapy, "PocetChybnychKusovMapy")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaPory, "PocetChybnychKusovPory")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaBublina, "PocetChybnychKusovBublina")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaKrupica, "PocetChybnychKusovKrupica")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaVerschmutz, "PocetChybnychKusovVerschmutz")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaAnwachsungVersuedung, "PocetChybnychKusovAnwachsungVersuedung")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaNeobrusenyDiel, "PocetChybnychKusovNeobrusenyDiel")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaVlnyZabrusy, "PocetChybnychKusovVlnyZabrusy")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaAuswerfer, "PocetChybnychKusovAuswerfer")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaGalPory, "PocetChybnychKusovGalPory")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaKrive, "PocetChybnychKusovKrive")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaRestgrat, "PocetChybnychKusovRestgrat")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaPoskodenie, "PocetChybnychKusovPoskodenie")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaZleOdstrihnute, "PocetChybnychKusovZleOdstrihnute")
        BindXpoTextEdit(uPanelChyby.BCalcEditMechChybaRozmeru, "PocetChybnychKusovMechChybaRozmeru")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaNepredierovane, "PocetChybnychKusovNepredierovane")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaFunkcia, "PocetChybnychKusovFunkcia")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaOxidacia, "PocetChybnychKusovOxidacia")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaSpina, "PocetChybnychKusovSpina")
        BindXpoTextEdit(uPanelChyby.BCalcEditChybaFlislina, "PocetChybnychKusovFlislina")
        BindXpoTextEdit(uPanelChyby.BMemoEditPoznamky, "PoznamkySortingu")

        ' This editor uses the same property name, PocetVratenychDielov, as
        ' BCalcEditPocetVratenychDielov on the cost panel, so two editors on two panels target one
        ' value.
        BindXpoTextEdit(uPanelDodavatel.BCalcEditPocetVratenychKusov, "PocetVratenychDielov")
        ' This is the only binding in the method that goes through the date helper rather than the
        ' text helper.
        BindXpoDateEdit(uPanelDodavatel.BDateEditDatumVratenia, "DatumVratenia")
        BindXpoTextEdit(uPanelDodavatel.BTextEditCisloDobropisu, "CisloDobropisu")
        BindXpoTextEdit(uPanelDodavatel.BCalcEditCenaFakturacna, "CenaFakturacna")
        ' This editor is bound directly, not through a helper. The radio group's SelectedIndex
        ' maps to KusyZadarmoPredat on EditCollection with formatting enabled, so the stored value
        ' is the position of the chosen item: 0 for the first, 1 for the second.
        uPanelDodavatel.BRadioGroupZadarmoPredat.DataBindings.Add(New Binding("SelectedIndex", EditCollection, "KusyZadarmoPredat", True))
    End Sub

    ''' <summary>
    ''' EditObjectProjekt must already be set, because its Uow goes to the constructor and the
    ''' object itself goes to Inicializacia. The panel is constructed before it is initialised, and
    ''' the same project object is passed to both calls.
    ''' </summary>
    Private Sub InitAtb()
        uPanelCheckList = New PanelChecklist(AplikaciaWin, EditObjectProjekt.Uow, True)
        uPanelCheckList.Inicializacia(EditObjectProjekt)
    End Sub

End Class
