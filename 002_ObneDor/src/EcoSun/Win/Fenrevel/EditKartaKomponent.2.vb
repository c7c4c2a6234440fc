' Edits one component row of a product's bill of materials, opened either from a stock card or
' from a production order item. The constructors work out the product from the parent object, bind
' the fields and share one price helper between the unit of work and the component. On Load a
' warehouse is chosen, and that rebuilds the card lookup so it shows only cards from that
' warehouse and never the product itself. Picking a card is handled later through BeginInvoke,
' which refreshes the price, unit and weight fields, and BeforeEditObjectSave records the Oid of a
' card that was swapped out. Option Compare Text makes string comparisons in the file
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditKartaKomponent
    Inherits _frmEditDetail

    ''' <summary>
    ''' Used with BeginInvoke so the card-change handling runs after the lookup's own change event
    ''' has finished.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Public ReadOnly Property EditKomponent As tKomponentar
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing unless the form was opened under a production order item, and the other
    ''' members check this to tell which kind of parent they have.
    ''' </summary>
    Public ReadOnly Property VyrobnyPrikazPol As tVyrobnyPrikazPol
        Get
            If TypeOf ParentObject Is tVyrobnyPrikazPol Then
                Return CType(ParentObject, tVyrobnyPrikazPol)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Under a production order item the product is the item's SkladKarta, reached through tPol.
    ''' Otherwise the parent itself is cast to tKarta, which gives Nothing when ParentObject is
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property EditKarta As tKarta
        Get
            If TypeOf ParentObject Is tVyrobnyPrikazPol Then
                Return DirectCast(CType(ParentObject, tVyrobnyPrikazPol), tPol).SkladKarta
            Else
                Return CType(ParentObject, tKarta)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Has the same body as EditKarta, so both always name the same card.
    ''' </summary>
    Public ReadOnly Property Vyrobok As tKarta
        Get
            If TypeOf ParentObject Is tVyrobnyPrikazPol Then
                Return DirectCast(CType(ParentObject, tVyrobnyPrikazPol), tPol).SkladKarta
            Else
                Return CType(ParentObject, tKarta)
            End If
        End Get
    End Property

    Sub New()

        MyBase.New()
        ' Cleared before the designer runs. The real value is set in InitProperties once the
        ' product card is known.
        CriteriaPreDoklad = Nothing
        ' Toto volanie je vyžadované Windows Form Designerom.
        Agenda = "KOMP"
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' InitNewData must run before InitProperties, because InitProperties reads the product that
    ''' InitNewData links to the new component.
    ''' </summary>
    Public Sub New(ByVal lEDP As EditDetailParametre)

        MyBase.New(lEDP)
        CriteriaPreDoklad = Nothing
        ' Toto volanie je vyžadované Windows Form Designerom.
        Agenda = "KOMP"
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().
        If (lEDP.EditMod = EditMod.New) Or (lEDP.EditMod = EditMod.NewSingleNoCommit) Then
            InitNewData()
        End If

        InitProperties()
    End Sub

    ''' <summary>
    ''' A new component opened from a card gets that card as its product. Under a production order
    ''' item the link is not set here.
    ''' </summary>
    Private Sub InitNewData()
        If VyrobnyPrikazPol Is Nothing Then
            EditKomponent.Vyrobok = EditKarta
        End If
    End Sub

    Private Sub InitProperties()
        If (EditMod = EditMod.New) Or (EditMod = EditMod.NewSingleNoCommit) Then
        Else
            ' When editing outside a production order, the parent is replaced by the component's
            ' stored product, so EditKarta and Vyrobok follow the saved link.
            If VyrobnyPrikazPol Is Nothing Then
                ParentObject = EditKomponent.Vyrobok
            End If
        End If

        ' The null-conditional stops the whole chain when there is no product, so the text becomes
        ' " ()" and no exception is thrown.
        BTextEditVyrobok.EditValue = Vyrobok?.KatalogCisloNazov & " (" & Vyrobok?.Sklad.Cislo & ")"
        NastaveniaOasis = ADE.Nastavenia.GlobalOasis
        ' The same new CenyNaKarte instance is kept on the unit of work and then handed to the
        ' component on the following lines.
        CType(EditUnitOfWork, UnitOfWorkEcoSun).PomocnyObjekt = New CenyNaKarte(False)
        ' Stops the product from being chosen as its own component. The warehouse handler later
        ' combines this with a filter on the warehouse.
        CriteriaPreDoklad = CriteriaOperator.Parse("Oid <> ?", EditKarta.Oid)
        EditKomponent.CenyNaKarte = CType(EditUnitOfWork, UnitOfWorkEcoSun).PomocnyObjekt
        EditKomponent.NastavCenyNaKarte()
        pbSearchLookUpEditKarta.CriteriaPreDoklad = CriteriaPreDoklad
        pbSearchLookUpEditKarta.NadradenyLookUpEditXpc = pbLookUpEditXpcSklad
        pbSearchLookUpEditKarta.Ceny = EditKomponent.CenyNaKarte


        BindXpoTextEdit(BCalcEditPevnaCena, "CenaPevna")
        BindXpoTextEdit(BCalcEditPevnaCenaNavrhova, "CenaNavrhova")
        BindXpoTextEdit(BCalcEditPocet, "Mnozstvo")
        BindXpoTextEdit(BCalcEditPrirazka, "Prirazka")
        BindXpoTextEdit(BTextEditVykres, "Vykres")
        BindXpoTextEdit(BTextEditZostava, "Zostava")

        BindXpoCheckEdit(BCheckEditRezijna, "Rezijna")
        BindXpoCheckEdit(BCheckEditVydajDoMinusu, "VydajDoMinusu")
        BindXpoCheckEdit(BCheckEditHlavnyKomponent, "HlavnyKomponent")
        BindXpoCheckEdit(BCheckEditNetlacit, "Netlacit")
        BindXpoCheckEdit(BCheckEditFixneMnozstvo, "FixneMnozstvo")

        BindXpoLookupView(BLookUpEditKategoria, "Nazov", GetView(Of tKategoriaPolCP)(), NameOf(EditKomponent.KategoriaPolCP) &
                          "!", {"Nazov"})

        ' The two layout items are shown only when the product is a stock card flagged
        ' NaCpKalkulovatAkoSadu.
        If TypeOf EditKarta Is tKartaSkladova AndAlso CType(EditKarta, tKartaSkladova).NaCpKalkulovatAkoSadu Then
            BLayoutControlItem1.ContentVisible = True
            BLayoutControlItem2.ContentVisible = True
        Else
            BLayoutControlItem1.ContentVisible = False
            BLayoutControlItem2.ContentVisible = False
        End If

        ' Warehouses are sorted ascending by Cislo, so the default that Load picks for a new
        ' component is the first entry in this order.
        Dim xpcSklad = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tSklad))
        Dim lSorting = New SortingCollection()
        lSorting.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        xpcSklad.Sorting = lSorting
        BindXpoLookup(pbLookUpEditXpcSklad, "CisloNazov", xpcSklad, "", {"CisloNazov"}, Nothing)
        BTextEdit1.EditValue = EditKomponent.Komponent?.Katalog?.Nazov
        pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True

        BindImageComboBoxEditEnum(BICBAkaCena, GetType(eCenaKomponentu), "AkaCena")
        ' Removes the price levels that are not in use and disables AmbulantnaCena. The
        ' card-change handler enables it again for some card types.
        OdstranCenoveHladiny(BICBAkaCena)

        BindXpoLookupView(BLookUpEditVyrobnySklad, "CisloNazov",
                                 GetView(Of Data.tSklad)(),
                                 $"{NameOf(EditKomponent.VyrobnySklad)}!", {"CisloNazov"})

        ' Offers only the groups that belong to the product's catalog. Vyrobok is used here
        ' without a null check, so a product must exist at this point.
        BindXpoLookupView(BLookUpEditSkupina, "Nazov",
                          GetView(Of tKomponentSkupina)(CriteriaOperator.Parse($"Katalog.Oid=?", Vyrobok.Katalog.Oid)),
                          "SkupinaZostava!", {"Nazov"})

        BLookUpEditSkupina.PomocnyObjekt = Vyrobok.Katalog

        ' The category text field is enabled and bound only when this flag is set. Otherwise it is
        ' hidden everywhere, including the customization form.
        If ADE.SpolocneAppData.Rallevik Then
            BTextEditKategoria.Enabled = True
            BLayoutControlItemKategoria.ShowInCustomizationForm = True
            BLayoutControlItemKategoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(BTextEditKategoria, NameOf(EditKomponent.KategoriaE))
        Else
            BTextEditKategoria.Enabled = False
            BLayoutControlItemKategoria.ShowInCustomizationForm = False
            BLayoutControlItemKategoria.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        Dim lLayCategory As bLayoutControlItem() = {layHrubaHmotnost, layCistaHmotnost, layStrataPercento, layStrataHmotnost}
        ' The weight fields are shown and bound only when the meal-calculation module is on. Gross
        ' weight is read-only unless ZU is set, and the rest is decided by
        ' NastavReadOnlyKalkulacieJedalPodlaMJ.
        If ADE.Nastavenia.Global.FenrevelModulyKalkulaciaJedal Then
            lLayCategory.SetVisibility(True, True)
            If Not CType(ADE.SpolocneAppDataEcoSun, Fw.Data.SpolocneAppData).ZU Then
                BCalcEditHrubaHmotnost.ReadOnly = True
            End If
            BindXpoTextEdit(BCalcEditHrubaHmotnost, NameOf(EditKomponent.HmotnostHruba))
            BindXpoTextEdit(BCalcEditCistaHmotnost, NameOf(EditKomponent.HmotnostCista))
            BindXpoTextEdit(BCalcEditStrataPercento, NameOf(EditKomponent.StrataPercento))
            BindXpoTextEdit(BCalcEditStrataHmotnost, NameOf(EditKomponent.StrataHmotnost))
            NastavReadOnlyKalkulacieJedalPodlaMJ()
        Else
            lLayCategory.SetVisibility(False, False)
        End If
        ' Under a production order item, a form that commits also asks for a deep reload after
        ' saving.
        If VyrobnyPrikazPol IsNot Nothing Then
            If EDP.Commit Then DeepReloadAfterSave = True
        End If
        ' Runs last, after every binding is in place.
        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        UPanelGridAlternativy.InitAsChildEdit(EditKomponent, NameOf(tKomponentar.Alternativy), GetType(EditKomponentAlternativa), AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' Keeps the card lookup and the price parameters in step with the chosen warehouse.
    ''' </summary>
    Private Sub LookUpEditXpcSklad_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpEditXpcSklad.EditValueChanged

        If DataSpolFun.MaHodnotu(sender.EditValue) Then

            ' Selects cards in the chosen warehouse, still excluding the product card through
            ' CriteriaPreDoklad.
            Dim lVyberModel As CriteriaOperator = CriteriaOperator.Parse("Sklad.Oid = ? ", CType(sender.EditValue, tSklad).Oid)
            lVyberModel = CriteriaOperator.And(lVyberModel, CriteriaPreDoklad)

            ' The first warehouse choice binds the lookup to a query. Every later choice only
            ' changes the filter and clears the selected card, so a card from the previous
            ' warehouse cannot remain selected.
            If Not pbSearchLookUpEditKarta.Binded Then
                Dim lQuerySambLookUpEditPol = New QueryHelper(New XPQuery(Of tKarta)(EditUnitOfWork), lVyberModel, "New(Oid)")
                Dim lcolsLookupVariant() As String = {"$Katalog.CisloNazov", "Katalog.Cislo", "Katalog.Nazov", "Katalog.EAN", "Stav"}
                ' With MelvoRo the lookup also lists the second name.
                If CType(AplikaciaWin.MainForm, bXtraForm).AplikaciaData.SpolocneAppData.MelvoRo Then lcolsLookupVariant = {"$Katalog.CisloNazov", $"Katalog.Cislo", $"Katalog.Nazov", $"Katalog.Nazov2", "Katalog.EAN", "Stav"}
                BindSearchLookUpEditLinq(pbSearchLookUpEditKarta, GetType(tKarta), "Katalog.Cislo", lQuerySambLookUpEditPol, $"Komponent!", lcolsLookupVariant, 500)
                pbSearchLookUpEditKarta.Agenda = Agenda & "_X"
                pbSearchLookUpEditKarta.oAplikaciaWin = AplikaciaWin
                pbSearchLookUpEditKarta.OknoZVonka = True
            Else
                pbSearchLookUpEditKarta.UpdateWhere(lVyberModel)
                pbSearchLookUpEditKarta.EditValue = Nothing
            End If

            ' If the selected card has its own price parameters, they replace the helper, and then
            ' the warehouse Oid and Neviazany flag are written onto whichever object is in use.
            If EditKomponent.Komponent?.ParametrePreCeny IsNot Nothing Then
                EditKomponent.CenyNaKarte = EditKomponent.Komponent?.ParametrePreCeny
            End If
            EditKomponent.CenyNaKarte.OidSkladu = CType(sender.EditValue, tSklad).Oid
            EditKomponent.CenyNaKarte.SkladNeviazany = CType(sender.EditValue, tSklad).Neviazany
        End If

    End Sub

    Private Sub EditKatalogVariant_AfterSave() Handles Me.AfterSave

    End Sub

    Private Sub EditKartaKomponent_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Skips runtime setup while the designer hosts the form.
        If Me.DesignMode Then Exit Sub

        If pbSearchLookUpEditKarta IsNot Nothing Then
            pbSearchLookUpEditKarta.PoVybereZCombaNechajFocus = True
        End If

        If pbLookUpEditXpcSklad IsNot Nothing Then
            Select Case EditMod
                Case EditMod.New, EditMod.NewSingleNoCommit
                    ' For a new component, a warehouse kept from earlier is left as it is.
                    ' Otherwise the first warehouse in the sorted source is used.
                    If Not DataSpolFun.MaHodnotu(pbLookUpEditXpcSklad.EditValue) Then
                        pbLookUpEditXpcSklad.EditValue = pbLookUpEditXpcSklad.Properties.DataSource(0)
                    End If
                Case EditMod.Edit, EditMod.EditSingleNoCommit
                    ' When editing, the warehouse and card are taken from the stored component
                    ' card.
                    pbLookUpEditXpcSklad.EditValue = EditKomponent.Komponent?.Sklad
                    pbSearchLookUpEditKarta.EditValueObject = EditKomponent.Komponent
            End Select
        End If

        ' The production warehouse is hidden when extended production is not visible, or when
        ' receipt without transfer is allowed.
        If Not ADE.DajViditelnost("FenrevelModulyRozsirenaVyroba") Or ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
            BLayoutControlItemSkladVyroby.ContentVisible = False
        End If
        ' A stored non-zero fixed price marks the component as using the Pevná price type.
        If EditKomponent.CenaPevna <> 0 Then EditKomponent.AkaCena = eCenaKomponentu.Pevná

        If EditMod = EditMod.EditSingleNoCommit Then
            ' Only in EditSingleNoCommit does the previously chosen card get remembered, for the
            ' comparison made before saving.
            If DataSpolFun.MaHodnotu(pbSearchLookUpEditKarta.OldEditValue) Then KomponentPred = CType(pbSearchLookUpEditKarta.OldEditValue, tKarta)
        End If

        NastavCeny()

        NastavRezijnu()

        NastavSuvisiacu()

        pbSearchLookUpEditKarta.Select()

    End Sub

    Private Sub pbSearchLookUpEditKarta_EditValueChanged(sender As Object, e As EventArgs) Handles pbSearchLookUpEditKarta.EditValueChanged


        ' Returns early if the form has already closed, so nothing is queued on a disposed
        ' control.
        If Me.IsDisposed Then Exit Sub
        Me.BeginInvoke(New InvokeDelegate(AddressOf SearchLookUpEditKarta_EditValueChanged))

    End Sub

    Private Sub SearchLookUpEditKarta_EditValueChanged()
        ' Pushes the pending binding edits into the component first, so Komponent already points
        ' to the new card before its prices and unit are read.
        BindingContext(EditCollection).EndCurrentEdit()
        NastavCenyNaKarte()
        BCalcEditCenaCennikova.EditValue = EditKomponent.Komponent?.PlatnaCena
        BTextEdit1.EditValue = EditKomponent.Komponent?.Katalog?.Nazov
        BTextEditMJ.EditValue = EditKomponent.Komponent?.Katalog?.MJ?.Kod
        ' The AmbulantnaCena option is available only for Surovina and ExterneSluzby cards.
        If EditKomponent.Komponent?.Typ = eTypKarty.Surovina OrElse EditKomponent.Komponent?.Typ = eTypKarty.ExterneSluzby Then
            BICBAkaCena.NastavEnabledItem({eCenaKomponentu.AmbulantnaCena})
        Else
            BICBAkaCena.NastavDisabledItem({eCenaKomponentu.AmbulantnaCena})
        End If
        NastavRezijnu()
        NastavReadOnlyKalkulacieJedalPodlaMJ()

    End Sub

    ''' <summary>
    ''' The overhead checkbox is always disabled, and its row is hidden when extended production is
    ''' off.
    ''' </summary>
    Private Sub NastavRezijnu()
        BCheckEditRezijna.Enabled = False
        If Not ADE.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            layRezijna.ContentVisible = False
        End If

    End Sub
    Private Sub NastavSuvisiacu()
        ' For a product that contains related items, the whole pricing and warehouse section is
        ' hidden.
        If EditKarta.ObsahujeSuvisiace Then
            layRezijna.ContentVisible = False
            BLayoutControlItemDoMinusu.ContentVisible = False
            BLayoutControlItemSkladVyroby.ContentVisible = False
            SimpleLabelItemNadpisOcenenie.ContentVisible = False
            LayoutControlItemTypCeny.ContentVisible = False
            LayoutControlItemTypCeny2.ContentVisible = False
            LayoutControlItemPevnaCena.ContentVisible = False
            BLayoutControlItemPrirazka.ContentVisible = False
            LayoutControlItemPevnaCenaNavrhova.ContentVisible = False
        End If
    End Sub

    Private Sub BICBAkaCena_EditValueChanged(sender As Object, e As EventArgs) Handles BICBAkaCena.EditValueChanged
        If DataSpolFun.MaHodnotu(sender.EditValue) Then
            NastavCeny()
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen price type into the component. Fixed pricing enables the fixed field. Any
    ''' other type resets the fixed price to 0 (for example 12.5 becomes 0), recomputes the card
    ''' prices and shows the card's PlatnaCena.
    ''' </summary>
    Private Sub NastavCeny()
        EditKomponent.AkaCena = CInt(BICBAkaCena.EditValue)
        If EditKomponent.AkaCena = eCenaKomponentu.Pevná Then
            BCalcEditCenaCennikova.Enabled = False
            BCalcEditPevnaCena.Enabled = True
            LayoutControlItemPevnaCena.ContentVisible = True
        Else
            EditKomponent.CenaPevna = 0
            BCalcEditPevnaCena.Enabled = False
            BCalcEditCenaCennikova.Enabled = True
            NastavCenyNaKarte()
            BCalcEditCenaCennikova.EditValue = EditKomponent.Komponent?.PlatnaCena
            LayoutControlItemPevnaCena.ContentVisible = False
        End If

    End Sub

    ''' <summary>
    ''' Makes sure the price helper carries the current warehouse before any price is read. If the
    ''' card has its own price parameters, it copies the warehouse Oid and Neviazany flag into them
    ''' and uses them instead. Then it computes bottom-up at the price level of the component's
    ''' price type.
    ''' </summary>
    Private Sub NastavCenyNaKarte()
        If EditKomponent.Komponent?.ParametrePreCeny IsNot Nothing Then
            EditKomponent.Komponent.ParametrePreCeny.OidSkladu = EditKomponent.CenyNaKarte.OidSkladu
            EditKomponent.Komponent.ParametrePreCeny.SkladNeviazany = EditKomponent.CenyNaKarte.SkladNeviazany
            EditKomponent.CenyNaKarte = EditKomponent.Komponent.ParametrePreCeny
        End If
        EditKomponent.CenyNaKarte.CenaVypocet = eDphVypocet.Zdola
        EditKomponent.CenyNaKarte.CenovaHladina = EditKomponent.AkaCena
        EditKomponent.CenyNaKarte.PripravPoliaPreCenuKarty(EditUnitOfWork)
    End Sub

    Private Sub OdstranCenoveHladiny(lVydavatZaCenu As Fw.Win.bImageComboBoxEdit)
        parOasis.odstranNePouzivaneCeny(lVydavatZaCenu, NastaveniaOasis)
        BICBAkaCena.NastavDisabledItem({eCenaKomponentu.AmbulantnaCena})
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BLookUpEditVyrobnySklad_EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor) Handles BLookUpEditVyrobnySklad.EditValueObjectChanged

    End Sub

    Private Sub NastavReadOnlyKalkulacieJedalPodlaMJ()
        If ADE.Nastavenia.Global.FenrevelModulyKalkulaciaJedal Then
            Dim lkg As Boolean = False
            ' Trimming and lowering the text means " KG " also counts as kilograms. A missing unit
            ' gives Nothing, which leaves lkg False.
            If EditKomponent?.Komponent?.Katalog?.MJ?.Kod?.ToLower?.Trim = "kg" Then lkg = True
            ' With ZU set, the weight fields can be edited for any unit.
            If CType(ADE.SpolocneAppDataEcoSun, Fw.Data.SpolocneAppData).ZU Then lkg = True


            ' One flag decides read-only for all three fields, so they are either all editable or
            ' all locked.
            BCalcEditCistaHmotnost.ReadOnly = Not lkg
            BCalcEditStrataPercento.ReadOnly = Not lkg
            BCalcEditStrataHmotnost.ReadOnly = Not lkg
        End If
    End Sub

    Private Sub EditKartaKomponent_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' IsNot compares references, so the original Oid is recorded only when a different card
        ' object has replaced the remembered one.
        If (KomponentPred IsNot Nothing) Then
            If KomponentPred IsNot EditKomponent.Komponent Then EditKomponent.OriginalnyKomponentOid = KomponentPred.Oid
        End If
    End Sub
End Class
End Namespace
