' Shows the lifting device focused in a parent grid panel as a read-only detail form.
' InitAsGridChild runs once: it fills the lookup lists and enum combos, sets the number formats,
' attaches the technical-parameters child grid, registers this form with the parent panel and then
' binds the first record. ConnectPanelDataSource is called for each focused record and rebinds
' every editor one-way to that `tVtzZariadenieZdvihacie`. The lookup for the binding-means kind is
' rebuilt per record, because its list depends on the record's binding-means type. Changes of that
' type from the inner control are passed on to the parent page as this form's own event.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Vtz
Public Class TechParamZdvihacieVTZV3

    ''' <summary>
    ''' Event sa zavolá ak sa zmení typ viazacieho prostriedku. Rodičovská stránka to použije na nastavenie promptov v panelGridoch.
    ''' </summary>
    Public Event ZmenaTypuViazaciehoProstriedku(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Backing field only; the property setter below also pushes the state into every editor and
    ''' into the child grid.
    ''' </summary>
    Private _lenPrezeranie As Boolean

    <DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return _lenPrezeranie
        End Get
        Set(ByVal Value As Boolean)
            _lenPrezeranie = Value
            ' The walk skips uPanelGrid controls, so the child grid is switched by its own two
            ' flags on the next lines instead.
            NastavLenNaPrezeranie(BLayoutControlTechParamZdvihacieVTZ.Controls, Value)
            UPanelGridTechnickeParametre1.jePrezeraciMod = Value
            UPanelGridTechnickeParametre1.ZakazEdit = Value
        End Set
    End Property

    Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid, ByVal lAplikaciaWin As AplikaciaWin)
        ' Set before any binding, so every editor starts out in view mode.
        LenPrezeranie = True

        ' CType throws an InvalidCastException if the parent panel's unit of work is not a
        ' UnitOfWorkEcoSun.
        Dim uow = CType(lParentPanel.Uow, UnitOfWorkEcoSun)
        With SubFormPodrobnosti1
            ' Measurement kinds and technical-parameter kinds are filtered to
            ' EnumDruhVTZ.Zdvíhacie, so only entries for lifting devices appear.
            SpolFun.BindXpoLookup(.BLookUpEditXnoDruhMerania,
                              "Nazov", New XPCollectionSun(uow, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Zdvíhacie)), "DruhMerania!", New String() {"Nazov"}, Nothing, 0)

            SpolFun.BindXpoLookup(.BLookUpEditXnoTechnickeParametre,
                          "Nazov", New XPCollectionSun(uow, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Zdvíhacie)), "DruhTechnickehoParametra!", New String() {"Nazov"}, Nothing, 0)

            SpolFun.BindXpoLookup(.BLookUpEditXnoDruhZariadenia, "Popis",
                                  New XPCollectionSun(uow, GetType(tDruhZariadeniaZdvihacie)), "DruhZariadeniaZdvihacie!", New String() {"Popis"}, Nothing, 0)

            ' Oid as the value member matches BindGridLookupByOid, which binds EditValue to the
            ' related object's Oid.
            .BLookUpEditXnoDruhMerania.Properties.ValueMember = "Oid"
            .BLookUpEditXnoTechnickeParametre.Properties.ValueMember = "Oid"
            .BLookUpEditXnoDruhZariadenia.Properties.ValueMember = "Oid"
        End With

        With TechParamZdvihacieVTZ1
            SpolFun.BindXpoLookup(.BTextEditZdvihOvladanie, "Nazov",
                      New XPCollectionSun(uow, GetType(tOvladanie)), "CisOvladanie!", New String() {"Kod", "Nazov"}, Nothing, 0)

            SpolFun.BindXpoLookup(.BTextEditZdvihPohon, "Nazov",
                      New XPCollectionSun(uow, GetType(tDruhPohonu)), "CisDruhPohonu!", New String() {"Kod", "Nazov"}, Nothing, 0)

            .BTextEditZdvihOvladanie.Properties.ValueMember = "Oid"
            .BTextEditZdvihPohon.Properties.ValueMember = "Oid"

            ' ResetEnum fills each combo from the enum type, so stored enum values show as their
            ' items.
            .BImageComboBoxEditTypViazaciehoProstriedku.ResetEnum(GetType(EnumTypViazaciehoProstriedku))
            .BImageComboBoxEditPalivoVozika.ResetEnum(GetType(EnumPalivoVozika))
            .BImageComboBoxEditDruhTrakcieVozika.ResetEnum(GetType(EnumDruhTrakcieVozika))
        End With

        NastavFormatyTechnickychParametrov()

        ' The technical parameters grid is attached as a child of the same parent panel and locked
        ' to viewing right away.
        UPanelGridTechnickeParametre1.InitAsChildPanel(lParentPanel, "TechnickeParametre", Nothing, lAplikaciaWin, False, False)
        UPanelGridTechnickeParametre1.jePrezeraciMod = True
        UPanelGridTechnickeParametre1.ZakazEdit = True

        ParentPanel = lParentPanel
        ' The check keeps a repeated initialisation from registering this form twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then
            ParentPanel.ChildPanels.Add(Me)
        End If
        ' Binds the record that is focused now; later focus changes come in through the override
        ' below.
        ConnectPanelDataSource(ParentPanel)
    End Sub

    ''' <summary>
    ''' Reads the focused object. TryCast yields Nothing when there is no focused row or the row is
    ''' another type, and each bind helper then clears its editor to empty.
    ''' </summary>
    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        Dim data = PanelGrid.Data
        Dim zariadenie As tVtzZariadenieZdvihacie = TryCast(data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieZdvihacie)
        With SubFormPodrobnosti1
            BindGridControl(.BTextEditTypoveOznacenie, "TypoveOznacenie", zariadenie)
            BindGridControl(.BTextEditPopisZariadenia, "Popis", zariadenie)
            BindGridLookupByOid(.BLookUpEditXnoDruhMerania, zariadenie?.DruhMerania)
            BindGridLookupByOid(.BLookUpEditXnoTechnickeParametre, zariadenie?.DruhTechnickehoParametra)
            BindGridLookupByOid(.BLookUpEditXnoDruhZariadenia, zariadenie?.DruhZariadeniaZdvihacie)
            BindGridControl(.BTextEditOsvedcenie, "Osvedcenie", zariadenie)
        End With

        With TechParamZdvihacieVTZ1
            BindGridControl(.BCalcEditZdvihNosnost, "ZdvihNosnost", zariadenie)
            BindGridControl(.BCalcEditZdvih, "Zdvih", zariadenie)
            BindGridControl(.BCalcEditMenovitaRychlost, "ZdvihRychlost", zariadenie)
            BindGridControl(.BCalcEditRozpatieVylozenie, "ZdvihRozpatie", zariadenie)

            BindGridLookupByOid(.BTextEditZdvihOvladanie, zariadenie?.CisOvladanie)
            BindGridLookupByOid(.BTextEditZdvihPohon, zariadenie?.CisDruhPohonu)

            BindGridControl(.BImageComboBoxEditTypViazaciehoProstriedku, "TypViazaciehoProstriedku", zariadenie)
            ' Must run before the binding at the next lookup, because it clears and rebuilds the
            ' list that the Oid binding is matched against.
            NastavDruhViazaciehoProstriedku(PanelGrid, zariadenie)

            BindGridLookupByOid(.BLookUpEditXnoDruhViazaciehoProstriedku, zariadenie?.DruhViazaciehoProstriedku)


            BindGridControl(.BCalcEditPriemer, "PriemerLana", zariadenie)
            BindGridControl(.BCalcEditPocetDrotovPramenov, "PocetDrotovPramenov", zariadenie)
            BindGridControl(.BCalcEditHrubkaClankovRetaze, "RetazHrubka", zariadenie)
            BindGridControl(.BCalcEditSirkaClankovRetaze, "RetazSirka", zariadenie)
            BindGridControl(.BCalcEditRoztecClankovRetaze, "RetazRoztec", zariadenie)

            BindGridControl(.BTextEditTrieda, "Trieda", zariadenie)
            BindGridControl(.BCalcEditDlzka, "Dlzka", zariadenie)
            BindGridControl(.BCalcEditVaha, "Vaha", zariadenie)

            BindGridControl(.BTextEditDruhVozika, "DruhVozika", zariadenie)
            BindGridControl(.BTextEditTypVozika, "TypVozika", zariadenie)
            BindGridControl(.BImageComboBoxEditPalivoVozika, "PalivoVozika", zariadenie)
            BindGridControl(.BImageComboBoxEditDruhTrakcieVozika, "DruhTrakcieVozika", zariadenie)
            BindGridControl(.BCalcEditMaxVykonVozika, "MaxVykonVozika", zariadenie)
            BindGridControl(.BTextEditPocetStanicNakladisk, "PocetStanicNakladisk", zariadenie)
            BindGridControl(.BTextEditNosneProstriedky, "NosneProstriedky", zariadenie)

            BindGridControl(.BTextEditSachta, "Sachta", zariadenie)
            BindGridControl(.BTextEditRozvodovaSustava, "RozvodovaSustava", zariadenie)
            BindGridControl(.BTextEditMeraciePristroje, "MeraciePristroje", zariadenie)

            BindGridControl(.BTextEditNarazniky, "Narazniky", zariadenie)
            BindGridControl(.BTextEditZachytavace, "Zachytavace", zariadenie)
            BindGridControl(.BTextEditDrevnyUzaver, "DvernyUzaver", zariadenie)
            BindGridControl(.BTextEditObmedzovacR, "ObmedzovacRychlosti", zariadenie)
            BindGridControl(.BCalcEditRychlostZeriava, "RychlostZeriava", zariadenie)
            BindGridControl(.BCalcEditRychlostMacky, "RychlostMacky", zariadenie)
            BindGridControl(.BCalcEditRychlostZdvihu, "RychlostZdvihu", zariadenie)
        End With

        BindGridControl(SubFormCena1.BCalcEditCena, "Cena", zariadenie)
        BindGridControl(SubFormCena1.BCalcEditCelkovaCena, "CelkovaCena", zariadenie)
        BindGridControl(SubFormCena1.BCheckEditNezobrazovatCenu, "NezobrazovatCenu", zariadenie)

        ' Applies the read-only state again after the rebind, so the freshly rebuilt binding-means
        ' lookup also ends up in view mode.
        LenPrezeranie = True
    End Sub

    ''' <summary>
    ''' Rebuilds the binding-means lookup for one record. With no record, or when
    ''' DataSpolFun.MaHodnotu reports no type, the list and value are emptied. Otherwise the list
    ''' holds only kinds whose TypViazaciehoProstriedku equals the text of the record's type value.
    ''' </summary>
    Private Sub NastavDruhViazaciehoProstriedku(PanelGrid As uPanelGrid, ByVal zariadenie As tVtzZariadenieZdvihacie)
        Dim lookUpEdit = TechParamZdvihacieVTZ1.BLookUpEditXnoDruhViazaciehoProstriedku
        With lookUpEdit
            ' Clears old bindings and columns first, so nothing from the previous record stays
            ' attached.
            .DataBindings.Clear()
            .Properties.Columns.Clear()

            If zariadenie Is Nothing OrElse Not DataSpolFun.MaHodnotu(zariadenie.TypViazaciehoProstriedku) Then
                .Properties.DataSource = Nothing
                .EditValue = Nothing
                Exit Sub
            End If

            Dim uow = CType(PanelGrid.Uow, UnitOfWorkEcoSun)
            Dim xpc = New XPCollectionSun(uow, GetType(tDruhViazaciehoProstriedku), CriteriaOperator.Parse("TypViazaciehoProstriedku = ?", zariadenie.TypViazaciehoProstriedku.ToString))
            SpolFun.BindXpoLookup(lookUpEdit, "Nazov", xpc, "DruhViazaciehoProstriedku!", New String() {"Nazov"}, Nothing, 0)
            .Properties.ValueMember = "Oid"
        End With
    End Sub

    ''' <summary>
    ''' Gives each decimal editor two decimals, using the mask as the display format. For example,
    ''' 3.5 is shown as "3.50" and 120 as "120.00".
    ''' </summary>
    Private Sub NastavFormatyTechnickychParametrov()
        NastavFormat(TechParamZdvihacieVTZ1.BCalcEditZdvih, "##0.00", 2)
        NastavFormat(TechParamZdvihacieVTZ1.BCalcEditMenovitaRychlost, "##0.00", 2)
        NastavFormat(TechParamZdvihacieVTZ1.BCalcEditRozpatieVylozenie, "##0.00", 2)
        NastavFormat(TechParamZdvihacieVTZ1.BCalcEditMaxVykonVozika, "##0.00", 2)
        NastavFormat(TechParamZdvihacieVTZ1.BCalcEditRychlostZeriava, "##0.00", 2)
        NastavFormat(TechParamZdvihacieVTZ1.BCalcEditRychlostMacky, "##0.00", 2)
        NastavFormat(TechParamZdvihacieVTZ1.BCalcEditRychlostZdvihu, "##0.00", 2)
    End Sub

    ''' <summary>
    ''' Shared helper: the precision and the mask are set together so editing and display agree.
    ''' </summary>
    Private Shared Sub NastavFormat(ByVal editor As bCalcEdit, ByVal editMask As String, ByVal precision As Integer)
        editor.Properties.Mask.UseMaskAsDisplayFormat = True
        editor.Properties.Mask.EditMask = editMask
        editor.Properties.Precision = precision
    End Sub

    ''' <summary>
    ''' Walks the control tree recursively and switches editors between editable and view-only. A
    ''' uPanelGrid is skipped together with all its children, because Continue For comes before the
    ''' recursion.
    ''' </summary>
    Private Shared Sub NastavLenNaPrezeranie(ByVal controls As Control.ControlCollection, ByVal value As Boolean)
        For Each c As Control In controls
            If TypeOf c Is uPanelGrid Then Continue For

            Dim be = TryCast(c, BaseEdit)
            ' Every BaseEdit, lookups included, gets ReadOnly; lookups then get the extra settings
            ' below.
            If be IsNot Nothing Then be.Properties.ReadOnly = value

            ''''Look-up editor
            Dim lue = TryCast(c, bLookUpEditXno)
            If lue IsNot Nothing Then
                lue.DajLenPrezeranie = value
                lue.VypniEditTlacitka = value
                lue.VypniNovy = value
                lue.VypniTriBodkyTlacitka = value
                lue.VypniGridTlacitko = value

                ' In view mode the drop-down is blocked; in edit mode the editor's default
                ' behaviour is restored.
                lue.Properties.AllowDropDownWhenReadOnly = If(value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)

                'Tlačidlá EnterOID takisto neukazujem.
                For Each btn As DevExpress.XtraEditors.Controls.EditorButton In lue.Properties.Buttons
                    ' Every editor button is hidden and disabled in view mode and brought back in
                    ' edit mode.
                    btn.Visible = Not value
                    btn.Enabled = Not value
                Next


                ' Delete-to-clear and space-to-open only work while editing.
                lue.OnDelSetNothing = Not value
                lue.OnSpaceOpenPopup = Not value
            End If

            ' Recursion reaches editors nested in layout groups and sub-forms.
            If c.HasChildren Then NastavLenNaPrezeranie(c.Controls, value)
        Next
    End Sub


    ''' <summary>
    ''' Binds an editor one-way to a property of the device. DataSourceUpdateMode.Never means edits
    ''' are never written back to the object. Clearing first drops the binding to the previous
    ''' record, and Nothing leaves the editor empty.
    ''' </summary>
    Private Shared Sub BindGridControl(ByVal editor As BaseEdit, ByVal fieldName As String, ByVal zariadenie As tVtzZariadenieZdvihacie)
        editor.DataBindings.Clear()

        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If

        editor.DataBindings.Add(New Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never))
    End Sub

    ''' <summary>
    ''' Binds a lookup to the related object's Oid rather than to the object, to match the value
    ''' member "Oid". A missing related object empties the editor.
    ''' </summary>
    Private Shared Sub BindGridLookupByOid(ByVal editor As bLookUpEditXno, ByVal lookupValue As XPObjectObneDor)
        editor.DataBindings.Clear()

        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If

        ' One-way as well, so the chosen value never flows back into the related object.
        editor.DataBindings.Add(New Binding("EditValue", lookupValue, "Oid", True, DataSourceUpdateMode.Never))
    End Sub

    ''' <summary>
    ''' Passes the inner control's event on unchanged, with the original sender, so the parent page
    ''' can set its grid prompts.
    ''' </summary>
    Private Sub TypViazaciehoProstriedku_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles TechParamZdvihacieVTZ1.ZmenaTypuViazaciehoProstriedku
        RaiseEvent ZmenaTypuViazaciehoProstriedku(sender, e)
    End Sub
End Class
End Namespace
