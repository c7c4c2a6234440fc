''' <summary>
''' A settings page for production options that binds each editor to a property of
''' NastaveniaOasisGlobal when the form loads, so edits go straight into that settings object. Load
''' wires check boxes, calc edits, a radio group and XPO lookups, all drawn from the unit of work
''' held by the same settings object. It shows or hides some items according to ADE and global
''' flags. The stock-state radio group and the consent check box are linked: while the consent item
''' is visible, any non-zero stock choice clears and locks consent.
''' </summary>
Public Class parOasisVyroba
    Inherits _parEcoSun

    ''' <summary>
    ''' Passes the parameters to the _parEcoSun base before the designer controls are built.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Always reports valid, so this page never blocks a save; its values are held by the bindings
    ''' and are not checked here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function


    Private Sub parOasisVyroba_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skipped at design time so the designer does not run the bindings and queries below.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' Taken from the settings object, so every lookup below reads through the same unit of
        ' work as the settings it is bound to.
        Dim Uow As Data.UnitOfWorkEcoSun = NastaveniaOasisGlobal.Uow

        ' Each Binding targets EditValue with formatting enabled, so the editor value is converted
        ' to and from the property type on NastaveniaOasisGlobal.
        BCheckEditPovolitPrijemHVbezPrevodu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VpPovolitPrijemHVbezPrevodu", True))
        BCheckEditPovolitCiastocneVybavenieVP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VpPovolitCiastocneVybavenie", True))
        BCheckEditKomponentarNaVP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VpKomponentare", True))
        BCheckEditGenerovatUL.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VpGenerovatUkoloveListky", True))

        ' The two order-related items are bound only in this branch; otherwise they are hidden and
        ' left unbound, and the stock-state handler tests that visibility.
        If ADE.SpolocneAppData.Rallevik Then
            BLayoutControlItemOdbytPodlaObj.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BCheckEditOdbytHotovychVyrobkovPodlaObjednavok.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "OdbytHotovychVyrobkovPodlaObjednavok", True))
            BLayoutControlItemVyziadatSuhlas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BCheckEditVyziadatSuhlas.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VyziadatSuhlasPreNeuvazovanieStavu", True))
        Else
            BLayoutControlItemOdbytPodlaObj.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemVyziadatSuhlas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        BCheckEditNevyzadovatDatumExpedicieNaPolVP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "NevyzadovatDatumExpedicieNaPolVP", True))

        BCheckEditPriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "PriTvorbeVpZGriduObjVlozitVsetkyPolozkyObjNaJedenVP", True))

        ' The four production coefficients are numeric settings edited in calc editors.
        BCalcEditKoefVR.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VyrobaKoefVR", True))
        BCalcEditKoefOPN.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VyrobaKoefOPN", True))
        BCalcEditKoefSR.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VyrobaKoefSR", True))
        BCalcEditKoefMarza.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VyrobaKoefMarza", True))

        ' The radio group holds an integer choice; zero is the only value that keeps the consent
        ' option enabled.
        ragStavNaSklade.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VpMatViUvazovatStav", True))
        BCheckEditSumovatPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, "VpMatViSumovatPolozky", True))

        ' Stores the chosen numbering series by its Guid in CiselnyRadUL and shows its OdDo field.
        Fw.Win.SpolFun.BindXpoLookupViewGuid(BLookUpEditXpcCisRad, "OdDo", Fw.Data.DataSpolFun.GetView(Of Data.tCiselnyRad)(Uow, Nothing, Nothing), "CiselnyRadUL", New String() {"OdDo", "Nazov"}, NastaveniaOasisGlobal, 0, -1)
        ' Unlike the Guid lookups, these bind the whole object through EditValueObject, so the
        ' setting holds the document kind or account itself.
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditDruhULplus, "Druh", Fw.Data.DataSpolFun.GetView(Of Data.tDruhUctDokladu)(Uow, Nothing, Nothing), Fw.Win._frmEditDetail.BindProperty("DruhDokladuULplus"), New String() {Data.tDruhUctDokladu.Fields.Druh.PropertyName, Data.tDruhUctDokladu.Fields.Nazov.PropertyName}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
        ' Both account lookups apply the same DajCriteriaAnalytUcet criteria, so they offer the
        ' same set of accounts.
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditUcetULNV, "Ucet", Fw.Data.DataSpolFun.GetView(Of Data.tUcetAnalytika)(Uow, Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), Fw.Win._frmEditDetail.BindProperty("UcetULNV"), New String() {"Ucet", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditUcetULZSNV, "Ucet", Fw.Data.DataSpolFun.GetView(Of Data.tUcetAnalytika)(Uow, Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), Fw.Win._frmEditDetail.BindProperty("UcetULZSNV"), New String() {"Ucet", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditDruhULminus, "Druh", Fw.Data.DataSpolFun.GetView(Of Data.tDruhUctDokladu)(Uow, Nothing, Nothing), Fw.Win._frmEditDetail.BindProperty("DruhDokladuULminus"), New String() {Data.tDruhUctDokladu.Fields.Druh.PropertyName, Data.tDruhUctDokladu.Fields.Nazov.PropertyName}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")

        'Naplnim Typy dokladov
        Dim lTypDokladu As Fw.Data.XpViewSun = Fw.Data.DataSpolFun.GetView(Of Data.tDokladTyp)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("(isnull(Neplatny) OR Neplatny = False) and TypPohybu.Tpoh =  150 And TypPohybu.Kod = 152"), New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending)))
        ' Offers only document types whose Neplatny is null or False and whose TypPohybu matches
        ' the given Tpoh and Kod, sorted by Kod ascending; the choice is stored by Guid.
        Fw.Win.SpolFun.BindXpoLookupViewGuid(BLookUpEditXpcTypDokladu, "Kod", lTypDokladu, "TypDokladuPrePrijemHV", New String() {"Kod", "Nazov"}, NastaveniaOasisGlobal, 0, -1)

        ' Called on the whole layout only after every editor has been bound.
        OznacGlobalnePrvky(BLayoutControl1)

        ' The extended production group stays visible only when the global module setting is on.
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then grpRozsirenaVyroba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub


    ''' <summary>
    ''' Acts only when the consent item is visible, which happens only in the Rallevik branch of
    ''' Load.
    ''' </summary>
    Private Sub ragStavNaSklade_EditValueChanged(sender As Object, e As EventArgs) Handles ragStavNaSklade.EditValueChanged
        If BLayoutControlItemVyziadatSuhlas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            ' Without this guard a cleared value would convert to 0 and re-enable consent.
            If ragStavNaSklade.EditValue Is Nothing Then Exit Sub
            Dim iNovyStav As Integer = ragStavNaSklade.EditValue
            ' Example: choosing 1 unchecks consent, clears the setting and locks the box; going
            ' back to 0 only unlocks it and leaves it unchecked.
            If iNovyStav <> 0 Then
                BCheckEditVyziadatSuhlas.Checked = False
                ADE.Nastavenia.GlobalOasis.VyziadatSuhlasPreNeuvazovanieStavu = False
                BCheckEditVyziadatSuhlas.Enabled = False
            Else
                BCheckEditVyziadatSuhlas.Enabled = True
            End If
        End If
    End Sub

End Class
