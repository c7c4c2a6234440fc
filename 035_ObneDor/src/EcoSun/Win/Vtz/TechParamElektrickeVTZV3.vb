' Shows, read-only, the electrical device record that is focused in a parent grid. InitAsGridChild
' does the setup. It turns on LenPrezeranie, fills two lookups with items filtered to the
' electrical kind, hides two layout items, sets the nested technical-parameters grid to view-only,
' registers this panel as a child of the parent, and then calls ConnectPanelDataSource.
' ConnectPanelDataSource reads the focused row and rebinds every editor to it. All bindings are
' one-way, and the editors are cleared when the row is not an electrical device. The LenPrezeranie
' setter walks the control tree and locks editors and lookup buttons.
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Vtz
Public Class TechParamElektrickeVTZV3
    Inherits ObneDor.Fw.Win.bPanelData

    ''' <summary>
    ''' Backing field for LenPrezeranie. It only stores the flag; the setter is what applies the
    ''' read-only state to the controls.
    ''' </summary>
    Dim _lenPrezeranie As Boolean

    ''' <summary>
    ''' The designer treats False as the default value and does not serialize it.
    ''' </summary>
    <System.ComponentModel.DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return _lenPrezeranie
        End Get
        Set(ByVal value As Boolean)
            _lenPrezeranie = value
            ' Editors below the layout control are locked recursively. NastavLenNaPrezeranie skips
            ' uPanelGrid controls, so the nested grid's mode is set directly on the next two
            ' lines.
            NastavLenNaPrezeranie(BLayoutControlTechParamElektrickeVTZ.Controls, value)
            UPanelGridTechnickeParametre1.jePrezeraciMod = value
            UPanelGridTechnickeParametre1.ZakazEdit = value
        End Set
    End Property

    Public Sub InitAsGridChild(lParentPanel As uPanelGrid, lAplikaciaWin As AplikaciaWin)
        ' Set before any binding, so editors are already read-only when the first record appears.
        LenPrezeranie = True
        ' Both lookup collections use the parent panel's unit of work.
        Dim uow As UnitOfWorkEcoSun = lParentPanel.Uow

        ' The "?" placeholder in the criteria takes EnumDruhVTZ.Elektrické, so only measurement
        ' kinds for electrical devices are offered.
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania, "Nazov",
                                             New XPCollectionSun(uow,
                                                                 GetType(Data.tDruhMerania),
                                                                 DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Elektrické)),
                                             "DruhMerania!", {"Nazov"},
                                             Nothing, 0)

        ObneDor.Fw.Win.SpolFun.BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre, "Nazov",
                                             New XPCollectionSun(uow,
                                                                 GetType(Data.tDruhTechnickehoParametra),
                                                                 DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Elektrické)),
                                             "DruhTechnickehoParametra!", {"Nazov"},
                                             Nothing, 0)

        ' BindGridLookupByOid puts the referenced object's Oid into EditValue. With ValueMember
        ' set to "Oid", the lookup can find the matching row and show its Nazov. Without it, the
        ' bound value would match no item.
        CType(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"
        CType(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"

        ' These two items do not apply in this view, so they are removed from the layout.
        SubFormPodrobnosti1.LayoutControlItemDruhZariadenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        SubFormPodrobnosti1.LayoutControlItemOsvedcenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' Connects the nested grid to the parent's "TechnickeParametre" data.
        UPanelGridTechnickeParametre1.InitAsChildPanel(lParentPanel, "TechnickeParametre", Nothing, lAplikaciaWin, False, False)
        ' The nested grid's view-only flags are set after InitAsChildPanel, matching LenPrezeranie
        ' = True above.
        UPanelGridTechnickeParametre1.jePrezeraciMod = True
        UPanelGridTechnickeParametre1.ZakazEdit = True
        ParentPanel = lParentPanel
        ' The Contains check stops a second InitAsGridChild call from adding this panel to the
        ' parent's child list twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then
            ParentPanel.ChildPanels.Add(Me)
        End If
        ' Fills the editors from the row that is focused right now.
        ConnectPanelDataSource(ParentPanel)


    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)


        ' TryCast gives Nothing when no row is focused or the row is another type. Every bind
        ' helper then clears its editor instead of binding.
        Dim zariadenie As tVtzZariadenieElektricke = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieElektricke)

        With SubFormPodrobnosti1
            ' NameOf turns the member name into a string at compile time, so it works even when
            ' zariadenie is Nothing.
            BindGridControl(.BTextEditTypoveOznacenie, NameOf(zariadenie.TypoveOznacenie), zariadenie)
            BindGridControl(.BTextEditPopisZariadenia, NameOf(zariadenie.Popis), zariadenie)
            ' The null-conditional operator passes Nothing when there is no device, which clears
            ' the lookup.
            BindGridLookupByOid(.BLookUpEditXnoDruhMerania, zariadenie?.DruhMerania)
            BindGridLookupByOid(.BLookUpEditXnoTechnickeParametre, zariadenie?.DruhTechnickehoParametra)
            BindGridControl(.BTextEditOsvedcenie, NameOf(zariadenie.Osvedcenie), zariadenie)


        End With

        With TechParamElektrickeVTZ1
            BindGridControl(.BRadioGroupKategoriaSpotrebica, NameOf(zariadenie.KategoriaSpotrebica), zariadenie)
            BindGridControl(.BTextEditZodpovednaOsobaOddelenie, NameOf(zariadenie.ZodpovednaOsobaOddelenie), zariadenie)
            BindGridControl(.BSpinEditMenoviteNapatieSpotrebica, NameOf(zariadenie.MenoviteNapatieSpotrebica), zariadenie)
            ' Enum items are added only when the list is empty. This method runs on every focus
            ' change, and refilling each time would duplicate the items.
            If .BImageComboBoxEditDruhPruduSpotrebica.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditDruhPruduSpotrebica, GetType(enumDruhPrudu))
            BindGridControl(.BImageComboBoxEditDruhPruduSpotrebica, NameOf(zariadenie.DruhPruduSpotrebica), zariadenie)
            BindGridControl(.BSpinEditFrekvenciaSpotrebica, NameOf(zariadenie.FrekvenciaSpotrebica), zariadenie)
            BindGridControl(.BSpinEditMenovityPrikonSpotrebica, NameOf(zariadenie.MenovityPrikonSpotrebica), zariadenie)
            BindGridControl(.BCalcEditMenovityPrudSpotrebica, NameOf(zariadenie.MenovityPrudSpotrebica), zariadenie)
            If .BImageComboBoxEditTriedaOchranySpotrebica.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditTriedaOchranySpotrebica, GetType(EnumTriedaOchranySpotrebica))
            BindGridControl(.BImageComboBoxEditTriedaOchranySpotrebica, NameOf(zariadenie.TriedaOchranySpotrebica), zariadenie)
            BindGridControl(.BTextEditKrytieIPSpotrebica, NameOf(zariadenie.KrytieIPSpotrebica), zariadenie)
            If .BImageComboBoxEditSposobNapajaniaSpotrebica.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditSposobNapajaniaSpotrebica, GetType(EnumSposobNapajaniaSpotrebica))
            BindGridControl(.BImageComboBoxEditSposobNapajaniaSpotrebica, NameOf(zariadenie.SposobNapajaniaSpotrebica), zariadenie)
            If .BImageComboBoxEditSposobPouzivaniaSpotrebica.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditSposobPouzivaniaSpotrebica, GetType(EnumSposobPouzivaniaSpotrebica))
            BindGridControl(.BImageComboBoxEditSposobPouzivaniaSpotrebica, NameOf(zariadenie.SposobPouzivaniaSpotrebica), zariadenie)
            BindGridControl(.BTextEditRezimAProstrediePouzivaniaSpotrebica, NameOf(zariadenie.RezimAProstrediePouzivaniaSpotrebica), zariadenie)
            If .BImageComboBoxEditPrivod.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditPrivod, GetType(enumPrivod))
            BindGridControl(.BImageComboBoxEditPrivod, NameOf(zariadenie.Privod), zariadenie)
            BindGridControl(.BCalcEditDlzkaPrivoduSpotrebica, NameOf(zariadenie.DlzkaPrivoduSpotrebica), zariadenie)
            BindGridControl(.BCheckEditMaVidlicuSpotrebica, NameOf(zariadenie.MaVidlicuSpotrebica), zariadenie)
            If .BImageComboBoxEditTriedaLPS.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditTriedaLPS, GetType(EnumTriedaLPS))
            BindGridControl(.BImageComboBoxEditTriedaLPS, NameOf(zariadenie.TriedaLPS), zariadenie)

            BindGridControl(.BTextEditZachytSustava, NameOf(zariadenie.ZachytSustava), zariadenie)
            BindGridControl(.BTextEditZvody, NameOf(zariadenie.Zvody), zariadenie)
            BindGridControl(.BTextEditUzemSustava, NameOf(zariadenie.UzemSustava), zariadenie)
            BindGridControl(.BTextEditRozsahChranObjektu, NameOf(zariadenie.RozsahChranObjektu), zariadenie)

            If .BImageComboBoxEditSietovaSustava.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditSietovaSustava, GetType(EnumSietovaSustava))
            BindGridControl(.BImageComboBoxEditSietovaSustava, NameOf(zariadenie.SietovaSustava), zariadenie)
            BindGridControl(.BTextEditSietovaSustavaVlastna, NameOf(zariadenie.SietovaSustavaVlastna), zariadenie)
            BindGridControl(.BTextEditOchranaPredZasahom, NameOf(zariadenie.OchranaZasah), zariadenie)
            BindGridControl(.BTextEditVonkajsieVplyvy, NameOf(zariadenie.VonkVplyv), zariadenie)
            BindGridControl(.BTextEditHraniceInstal, NameOf(zariadenie.HraniceInstal), zariadenie)

            If .BImageComboBoxEditDruhPrudu.Properties.Items.Count = 0 Then ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(.BImageComboBoxEditDruhPrudu, GetType(enumDruhPrudu))
            BindGridControl(.BImageComboBoxEditDruhPrudu, NameOf(zariadenie.DruhPrudu), zariadenie)
            BindGridControl(.BSpinEditFrekvencia, NameOf(zariadenie.Frekvencia), zariadenie)
            ' Called once this group's editors hold the newly focused record's values.
            .NastavViditelnostSietovejSustavy()
        End With

        ' These four bindings target the same TechParamElektrickeVTZ1 control, written outside the
        ' With block.
        BindGridControl(TechParamElektrickeVTZ1.BCalcEditPrikonVykon, NameOf(zariadenie.PrikonVykon), zariadenie)
        BindGridControl(TechParamElektrickeVTZ1.BCalcEditMenoviteNapatie, NameOf(zariadenie.MenoviteNapatie), zariadenie)
        BindGridControl(TechParamElektrickeVTZ1.BCalcEditPrud, NameOf(zariadenie.Prud), zariadenie)
        BindGridControl(TechParamElektrickeVTZ1.BTextEditKrytie, NameOf(zariadenie.Krytie), zariadenie)

        ' Price fields come from the same record and are bound the same one-way way.
        BindGridControl(SubFormCena1.BCalcEditCena, NameOf(zariadenie.Cena), zariadenie)
        BindGridControl(SubFormCena1.BCalcEditCelkovaCena, NameOf(zariadenie.CelkovaCena), zariadenie)
        BindGridControl(SubFormCena1.BCheckEditNezobrazovatCenu, NameOf(zariadenie.NezobrazovatCenu), zariadenie)


    End Sub

    ''' <summary>
    ''' Recursive. It recurses into any control with children, so editors nested in layout groups
    ''' and panels are reached at every depth.
    ''' </summary>
    Private Shared Sub NastavLenNaPrezeranie(controls As Control.ControlCollection, value As Boolean)
        For Each ctrl As Control In controls
            ' Grid panels and everything inside them are left alone; their mode comes from
            ' jePrezeraciMod and ZakazEdit.
            If TypeOf ctrl Is uPanelGrid Then
                ' Skip field-level handling for grid panels.
            Else
                Dim editor = TryCast(ctrl, DevExpress.XtraEditors.BaseEdit)
                If editor IsNot Nothing Then
                    ' Every BaseEdit becomes read-only, and this includes lookups, which then get
                    ' the extra handling below.
                    editor.Properties.ReadOnly = value
                End If

                Dim lookup = TryCast(ctrl, bLookUpEditXno)
                If lookup IsNot Nothing Then
                    lookup.DajLenPrezeranie = value
                    lookup.VypniEditTlacitka = value
                    lookup.VypniNovy = value
                    lookup.VypniTriBodkyTlacitka = value
                    lookup.VypniGridTlacitko = value

                    ' In view mode the drop-down list can't be opened. Default hands the choice
                    ' back to the editor's own behaviour when view mode is turned off.
                    lookup.Properties.AllowDropDownWhenReadOnly = If(value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)

                    ' All editor buttons are hidden and disabled together, so none is left
                    ' clickable while locked.
                    For Each but As DevExpress.XtraEditors.Controls.EditorButton In lookup.Properties.Buttons
                        but.Visible = Not value
                        but.Enabled = Not value
                    Next

                    ' Turns off the Delete-clears-value and Space-opens-popup key actions while
                    ' locked, and turns them back on when unlocked.
                    lookup.OnDelSetNothing = Not value
                    lookup.OnSpaceOpenPopup = Not value

                End If

                If ctrl.HasChildren Then
                    NastavLenNaPrezeranie(ctrl.Controls, value)
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Binds the editor's EditValue to one property of the device. A Nothing device clears the
    ''' editor.
    ''' </summary>
    Private Shared Sub BindGridControl(editor As DevExpress.XtraEditors.BaseEdit, fieldName As String, zariadenie As tVtzZariadenieElektricke)
        ' Old bindings are cleared first. This method runs on every focus change, and WinForms
        ' throws when a second binding targets the same EditValue property.
        editor.DataBindings.Clear()
        If zariadenie Is Nothing Then
            ' With no record to show, the editor is emptied so it doesn't keep the previous
            ' record's value.
            editor.EditValue = Nothing
            Return
        End If
        ' formattingEnabled is True, so values are converted for display.
        ' DataSourceUpdateMode.Never means edits are never written back to the device object.
        editor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", zariadenie, fieldName, True, System.Windows.Forms.DataSourceUpdateMode.Never))
    End Sub

    ''' <summary>
    ''' Binds a lookup to the Oid of the referenced object rather than to the object. For example,
    ''' if DruhMerania has Oid 5, EditValue becomes 5 and the lookup shows the Nazov of the item
    ''' whose Oid is 5.
    ''' </summary>
    Private Shared Sub BindGridLookupByOid(editor As bLookUpEditXno, lookupValue As ObneDor.Fw.Data.XPObjectObneDor)
        ' Cleared for the same reason as in BindGridControl: repeated calls must not stack
        ' bindings.
        editor.DataBindings.Clear()
        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
            Return
        End If
        ' The binding is one-way; choosing another item in the lookup does not change the device's
        ' reference.
        editor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lookupValue, "Oid", True, System.Windows.Forms.DataSourceUpdateMode.Never))
    End Sub


End Class
End Namespace
