' Shows the technical parameters of a pressure device (tVtzZariadenieTlakove) that is focused in a
' parent grid, as a panel that can only be viewed. InitAsGridChild switches the panel to view mode
' and fills the lookup lists from the parent's unit of work. It then sets number formats, prepares
' the embedded parameter grid, registers the panel as a child of the parent, and finally calls
' ConnectPanelDataSource. ConnectPanelDataSource reads the parent's focused object and binds each
' editor one way to it, so nothing typed is written back. The LenPrezeranie setter walks the whole
' control tree to lock or unlock the editors.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Vtz
Public Class TechParamTlakoveVTZV3
    Inherits bPanelData

    ''' <summary>
    ''' Only the property setter applies view mode to the controls, so setting this field directly
    ''' would leave the editors editable.
    ''' </summary>
    Private _lenPrezeranie As Boolean

    ''' <summary>
    ''' Rezim prezerania - vsetky kontroly len na citanie a lookupy bez moznosti otvorit ciselnik.
    ''' Pouziva sa pri prezeraní zariadení v tlačových zostavách
    ''' </summary>
    <System.ComponentModel.DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return _lenPrezeranie
        End Get
        Set(value As Boolean)
            _lenPrezeranie = value
            ' Embedded grid panels are skipped by this walk, which is why the grid gets its own
            ' flags on the next two lines.
            NastavLenNaPrezeranie(BLayoutControlTechParamTlakoveVTZ.Controls, value)
            UPanelGridTechnickeParametre1.jePrezeraciMod = value
            UPanelGridTechnickeParametre1.ZakazEdit = value
        End Set
    End Property

    ''' <summary>
    ''' The order matters: ParentPanel must be set before ConnectPanelDataSource(ParentPanel) runs,
    ''' and the lookups must have Oid as ValueMember before their EditValue is bound to Oids.
    ''' </summary>
    Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid, ByVal lAplikaciaWin As AplikaciaWin)

        ' --- Priznak rezimu prezerania (prezeranie z Tlačových Zostáv). Vsetky kontroly budu len na prečítanie, bez možnosti vyvolať číselník.
        LenPrezeranie = True

        ' --- Využitie Uow z parentPanela - z tlačovej zostavy sa prechádza medzi riadkami bez zbytočných nahrávaní
        Dim Uow As UnitOfWorkEcoSun = CType(lParentPanel.Uow, UnitOfWorkEcoSun)

        Dim SubFormPodrobnosti As subFormPodrobnostiV3 = SubFormPodrobnosti1
        ' The lookup lists use the parent's Uow, so they load in the same session as the focused
        ' device. Measurement kinds and parameter kinds are limited to DruhVtz = Tlakové.
        SpolFun.BindXpoLookup(SubFormPodrobnosti.BLookUpEditXnoDruhMerania, "Nazov",
                      New XPCollectionSun(Uow, GetType(tDruhMerania),
                           DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Tlakové)), "DruhMerania!", {"Nazov"})
        SpolFun.BindXpoLookup(SubFormPodrobnosti.BLookUpEditXnoTechnickeParametre, "Nazov",
                              New XPCollectionSun(Uow, GetType(tDruhTechnickehoParametra),
                                  DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Tlakové)), "DruhTechnickehoParametra!", {"Nazov"})
        SpolFun.BindXpoLookup(SubFormPodrobnosti.BLookUpEditXnoDruhZariadenia, "Popis",
                              New XPCollectionSun(Uow, GetType(tDruhZariadeniaTlakove)), "DruhZariadeniaTlakove!", {"Popis"})

        ' --- lookup treba nastavit na ValueMember Oid, aby sa dal bindovat podla oid
        CType(SubFormPodrobnosti.BLookUpEditXnoDruhMerania.Properties, RepositoryItemLookUpEditBase).ValueMember = "Oid"
        CType(SubFormPodrobnosti.BLookUpEditXnoTechnickeParametre.Properties, RepositoryItemLookUpEditBase).ValueMember = "Oid"
        CType(SubFormPodrobnosti.BLookUpEditXnoDruhZariadenia.Properties, RepositoryItemLookUpEditBase).ValueMember = "Oid"

        ' --- format parametrov zariadenia s pevnym poctom desatinnych miest
        NastavFormat(TechParamTlakoveVTZ1.BCalcEditVykon, "##0.00", 2)
        NastavFormat(TechParamTlakoveVTZ1.BCalcEditNajvyssiPracovnyTlak, "##0.000", 3)
        NastavFormat(TechParamTlakoveVTZ1.BCalcEditSkusobnyTlak, "##0.000", 3)

        ' --- Grid na parametre zariadenia len na prezeranie
        UPanelGridTechnickeParametre1.InitAsChildPanel(lParentPanel, "TechnickeParametre", Nothing, lAplikaciaWin, False, False)
        UPanelGridTechnickeParametre1.jePrezeraciMod = True
        UPanelGridTechnickeParametre1.ZakazEdit = True

        ' --- Prepojenie childPanela s parentPanelom
        ParentPanel = lParentPanel
        ' The Contains check keeps a repeated call from registering this panel twice in
        ' ChildPanels.
        If Not ParentPanel.ChildPanels.Contains(Me) Then ParentPanel.ChildPanels.Add(Me)

        ' --- Datový zdroj využije data z PanelGrid, nevykoná dotaz na DB. 
        '     Bindovanie hlavneho objektu a vsetkych formularov na data.
        ConnectPanelDataSource(ParentPanel)

    End Sub

    ''' <summary>
    ''' Connects this instance data source.
    ''' </summary>
    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)

        ' TryCast yields Nothing when the focused object is not a tVtzZariadenieTlakove, and each
        ' bind below then clears its editor.
        Dim Zariadenie As tVtzZariadenieTlakove = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieTlakove)

        With SubFormPodrobnosti1
            ' --- Bindovanie lookupov podla OID objektu
            BindGridControl(.BTextEditTypoveOznacenie, "TypoveOznacenie", Zariadenie)
            BindGridControl(.BTextEditPopisZariadenia, "Popis", Zariadenie)
            ' For a lookup, the referenced object itself is the binding source; the If guard
            ' passes Nothing when there is no device.
            BindGridLookupByOid(.BLookUpEditXnoDruhMerania, If(Zariadenie Is Nothing, Nothing, Zariadenie.DruhMerania))
            BindGridLookupByOid(.BLookUpEditXnoTechnickeParametre, If(Zariadenie Is Nothing, Nothing, Zariadenie.DruhTechnickehoParametra))
            BindGridLookupByOid(.BLookUpEditXnoDruhZariadenia, If(Zariadenie Is Nothing, Nothing, Zariadenie.DruhZariadeniaTlakove))
            BindGridControl(.BTextEditOsvedcenie, "Osvedcenie", Zariadenie)
        End With

        With TechParamTlakoveVTZ1
            BindGridControl(.BCalcEditVyhrevnaPlocha, "VyhrevnaPlocha", Zariadenie)
            BindGridControl(.BCalcEditVykon, "Vykon", Zariadenie)
            BindGridControl(.BCalcEditTeplNaplVody, "TeplNaplVody", Zariadenie)
            BindGridControl(.BCalcEditVystupnaTeplota, "VystupnaTeplota", Zariadenie)
            BindGridControl(.BTextEditDruhPaliva, "DruhPaliva", Zariadenie)
            ' The editor names do not match the property names here, for example the internal
            ' volume editor binds to PlastObjem, so this block is the only place that mapping
            ' exists.
            BindGridControl(.BCalcEditVnutornyObjem, "PlastObjem", Zariadenie)
            BindGridControl(.BCalcEditNajvyssiPracovnyTlak, "PlastNajvPracTlak", Zariadenie)
            BindGridControl(.BCalcEditSkusobnyTlak, "PlastSkusobnyTlak", Zariadenie)
            BindGridControl(.BCalcEditPracTeplotaNajnizsia, "PlastPracTeplotaNajnizsia", Zariadenie)
            BindGridControl(.BCalcEditPracTeplotaNajvyssia, "PlastPracTeplotaNajvyssia", Zariadenie)
            BindGridControl(.BCalcEditNajPracPretlak, "PotSysNajnPracPretlak", Zariadenie)
            BindGridControl(.BCalcEditNajvPracTeplota, "PotSysNajvPracTeplota", Zariadenie)
            BindGridControl(.BCalcEditSkusPretlak, "PotSysSkusPretlak", Zariadenie)
            BindGridControl(.BCalcEditVypocPretlak, "PotSysVypocPretlak", Zariadenie)
            BindGridControl(.BCalcEditMenovitaSvetlost, "PotSysMenovitaSvetlost", Zariadenie)
            BindGridControl(.BCalcEditVykonCerpadla, "VykonCerpadla", Zariadenie)
            BindGridControl(.BCalcEditDlzkaPotrubia, "PotSysDlzkaPotrubia", Zariadenie)
            BindGridControl(.BTextEditPracovnaLatka, "PotSysPracovnaLatka", Zariadenie)
        End With

        ' The price sub-form is bound the same one-way way as the fields above.
        BindGridControl(SubFormCena1.BCalcEditCena, "Cena", Zariadenie)
        BindGridControl(SubFormCena1.BCalcEditCelkovaCena, "CelkovaCena", Zariadenie)
        BindGridControl(SubFormCena1.BCheckEditNezobrazovatCenu, "NezobrazovatCenu", Zariadenie)

    End Sub

    ''' <summary>
    ''' Because the mask is also used as the display format, the value shows the same fixed decimals
    ''' when the editor is not being edited.
    ''' </summary>
    Private Shared Sub NastavFormat(ByVal editor As bCalcEdit, ByVal editMask As String, ByVal precision As Integer)
        editor.Properties.Mask.UseMaskAsDisplayFormat = True
        editor.Properties.Mask.EditMask = editMask
        editor.Properties.Precision = precision
    End Sub

    ''' <summary>
    ''' Calling this with False reverses everything: ReadOnly is cleared, buttons show again,
    ''' drop-down falls back to Default, and the delete and space behaviours come back on.
    ''' </summary>
    Private Shared Sub NastavLenNaPrezeranie(controls As Control.ControlCollection, value As Boolean)
        For Each ctrl As Control In controls
            ' Continue For also skips the recursion further down, so nothing inside a uPanelGrid
            ' is touched.
            If TypeOf ctrl Is uPanelGrid Then Continue For

            ' --- controly na zadávanie = prejsť do prezerania
            Dim editor As DevExpress.XtraEditors.BaseEdit = TryCast(ctrl, DevExpress.XtraEditors.BaseEdit)
            If editor IsNot Nothing Then editor.Properties.ReadOnly = value

            ' --- lookupy zakázať číselníky - bLookEditXno jednoduchý lookup
            Dim cisOneToMany As bLookUpEditXno = TryCast(ctrl, bLookUpEditXno)
            If cisOneToMany IsNot Nothing Then
                cisOneToMany.DajLenPrezeranie = value
                cisOneToMany.VypniEditTlacitka = value
                cisOneToMany.VypniNovy = value
                cisOneToMany.VypniTriBodkyTlacitka = value
                cisOneToMany.VypniGridTlacitko = value
                ' In view mode the drop-down cannot open even though the editor is read-only.
                CType(cisOneToMany.Properties, RepositoryItemPopupBase).AllowDropDownWhenReadOnly = If(value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)
                ' Every button of the lookup is hidden and disabled, not just chosen ones.
                For Each button As DevExpress.XtraEditors.Controls.EditorButton In CType(cisOneToMany.Properties, RepositoryItemButtonEdit).Buttons
                    button.Visible = Not value
                    button.Enabled = Not value
                Next
                cisOneToMany.OnDelSetNothing = Not value
                cisOneToMany.OnSpaceOpenPopup = Not value
            End If

            ' The recursion reaches editors that sit inside layout groups and sub-forms.
            If ctrl.HasChildren Then
                NastavLenNaPrezeranie(ctrl.Controls, value)
            End If
        Next
    End Sub

    Private Shared Sub BindGridControl(editor As DevExpress.XtraEditors.BaseEdit, fieldName As String,
                                       zariadenie As tVtzZariadenieTlakove)
        ' Clearing first lets this run on every rebind; WinForms throws when a second binding to
        ' EditValue is added to the same control.
        editor.DataBindings.Clear()

        ' Removing a binding leaves the last shown value in place, so with no device the editor is
        ' blanked explicitly.
        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If

        ' DataSourceUpdateMode.Never makes the binding display-only, so edits never reach the
        ' device object.
        editor.DataBindings.Add(New Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never))
    End Sub

    ''' <summary>
    ''' Binds EditValue to lookupValue.Oid, which matches the ValueMember "Oid" set in
    ''' InitAsGridChild; a Nothing reference blanks the lookup.
    ''' </summary>
    Private Shared Sub BindGridLookupByOid(editor As bLookUpEditXno, lookupValue As XPObjectObneDor)
        editor.DataBindings.Clear()

        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If

        editor.DataBindings.Add(New Binding("EditValue", lookupValue, "Oid", True, DataSourceUpdateMode.Never))
    End Sub
End Class
End Namespace
