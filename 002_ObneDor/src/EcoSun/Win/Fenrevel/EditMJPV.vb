' Edits one Data.tMjPV record that belongs to a Data.tKatalog, binding each form control to a
' field of the edited object. The constructor with parameters sets up the bindings. FormLoad links
' the record to its parent catalogue and calls AktualizujPoliaMJPV, which enables or hides
' controls according to Typ and rebuilds the reference list. Changes to the type, MJ and Obal
' editors are queued with BeginInvoke, and the queued method first commits pending control values
' to the object. The price radio group's selected index decides which price layout group SetCeny
' shows.
Namespace EcoSun.Win.Fenrevel

Public Class EditMJPV
    Inherits Fw.Win._frmEditDetail
    ''' <summary>
    ''' Still Nothing when InitProperties binds the reference lookup, so that lookup has no rows
    ''' until NastavReferencneMJ creates this collection and assigns it as the DataSource.
    ''' </summary>
    Private ReferencneMJ As Fw.Data.XPCollectionSun
    ''' <summary>
    ''' The initializer runs once during construction, after the base constructor, so this holds
    ''' whatever EditObject referred to at that moment.
    ''' </summary>
    Public ReadOnly Property EditObjectMJPV As Data.tMjPV = CType(EditObject, Data.tMjPV)

    ''' <summary>
    ''' Typed view of AplikaciaData, used to read the global price-level settings in
    ''' OdstranNepouzivaneCeny.
    ''' </summary>
    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The base stores the edit parameters before InitializeComponent creates the controls, and
    ''' InitProperties can only bind once both have happened; the parameterless constructor does no
    ''' binding.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        InitProperties()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub InitProperties()

        ValidujLenKonkretnyZaznam = True
        Me.BindXpoTextEdit(BCalcEditKonstanta, "Konstanta")
        BCalcEditKonstanta.NezobrazovatKalkulacku = False
        BindImageComboBoxEditEnum(BLookUpEditFunkcia, GetType(Data.eFunkciaMJ), "Funkcia", False)
        BindImageComboBoxEditEnum(BImageComboBoxTyp, GetType(Data.eTypMJ), "Typ", False)
        BindImageComboBoxEditEnum(BImageComboBoxUplatnitNa, GetType(Data.eUplatnitMJ), "UplatnitNa", False)
        BindImageComboBoxEditEnum(BImageComboBoxZaok, GetType(Data.eZaokruhlenieCenyMJPV), "Zaokruhlenie", False)
        BindImageComboBoxEditEnum(BImageComboBoxTypCeny, GetType(Data.eTypCenyMJPV), "TypCeny", False)
        ' The MJ lookup lists every tMJ in the edit unit of work, with no filter.
        Me.BindXpoLookup(BLookUpEditMJPV, "Kod", CType(New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tMJ)), DevExpress.Xpo.XPBaseCollection), "MJ!", "Kod", "Nazov")
        Me.BindXpoLookup(BLookUpEditReferencnaMJ, "Kod", ReferencneMJ, "ReferencnaMJ!", "Kod", "Nazov")
        Me.BindXpoTextEdit(BButtonEditEANBalenia, "Ean")
        Me.BindXpoCheckEdit(BCheckEditZdavatObeMJ, "ZadavatObeMJ")
        ' Gives the EAN editor three type/property pairs that hold EAN values, then removes all of
        ' its buttons.
        BButtonEditEANBalenia.Inicializacia(EditUnitOfWork, New Tuple(Of Type, String)(GetType(Data.tKatalog), "EAN"), New Tuple(Of Type, String)(GetType(Data.tEANKarty), "Ean"), New Tuple(Of Type, String)(GetType(Data.tMjPV), "Ean"))
        BButtonEditEANBalenia.Properties.Buttons.Clear()
        Me.BindXpoTextEdit(BCalcEditPrirazka, "Prirazka")
        Me.BindXpoTextEdit(BCalcEditCena, "PredajnaCena")
        ' An empty or null allowed-store string means no store filter in the query below.
        Dim sklady As String = CType(EditUnitOfWork, Data.UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady
        ' Selects catalogues with Charakter 10 that have a card in one of the user's allowed
        ' stores, matched by whether the store Oid text occurs in the allowed-store string.
        Dim qu = (From x As Data.tKarta In New DevExpress.Xpo.XPQuery(Of Data.tKarta)(EditUnitOfWork) Where x.Katalog.Charakter = 10 AndAlso (sklady.Contains(x.Sklad.Oid.ToString()) OrElse String.IsNullOrEmpty(sklady)) Select x.Katalog)
        Me.BindSearchLookUpEditLinq(BSearchLookUpEditObal, GetType(Data.tKatalog), "CisloNazov", New Fw.Data.QueryHelper(qu, Nothing, "New(Oid)", "", ""), "Obal!", New String() {"CisloNazov"}, 500, 0)
        ' Each radio item gets the enum value at its position, and SetCeny compares SelectedIndex
        ' with CInt of the same members, so item order must match the enum's numeric values.
        CType(BRadioGroupCeny.Properties.Items(0), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = Data.eVypocetCenyMJPV.Prepočet
        CType(BRadioGroupCeny.Properties.Items(1), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = Data.eVypocetCenyMJPV.PrepočetKoeficient
        CType(BRadioGroupCeny.Properties.Items(2), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = Data.eVypocetCenyMJPV.PevnáCena
        CType(BRadioGroupCeny.Properties.Items(3), DevExpress.XtraEditors.Controls.RadioGroupItem).Value = Data.eVypocetCenyMJPV.CenováHladina
        BRadioGroupCeny.DataBindings.Add(New Binding("EditValue", EditCollection, "VypocetCeny", True))
        Me.BindXpoTextEdit(BTextEditHmotnost, "Hmotnost")
        Me.BindXpoTextEdit(BTextEditObjem, "Objem")
        Me.BindXpoTextEdit(BCalcEditPlocha, "Plocha")
        ' Offers only MJ rows whose KoeficientPreTlacStitkov is greater than 0.
        Me.BindXpoLookupView(BLookUpEditMJPreStitky, "Kod", GetView(Of Data.tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}> ?", NameOf(Data.tMJ.KoeficientPreTlacStitkov)), 0), Nothing), "MJPreTlacStitkov!", New String() {"Kod", "Nazov"}, 0)
        Me.BindXpoTextEdit(BTextEditPocetPreStitky, "PocetJednPreTlacStitkov")
        Me.BindXpoCheckEdit(BCheckEditWebovyObchod, "ExportNaEshop")
        BindImageComboBoxEditEnum(BImageComboBoxEditHladina, GetType(Data.eCenoveHladiny), "CenovaHladina", False)
        OdstranNepouzivaneCeny(BImageComboBoxEditHladina)
        InitPanels()
    End Sub
    ''' <summary>
    ''' Rebuilds the reference list as the catalogue's own MJ followed by the MJ of every tMjPV in
    ''' the catalogue except rows whose MJ is this record's MJ (compared by reference). For example,
    ''' with rows A, B and C and the edited MJ B, the list is the catalogue MJ, A, C. Without a
    ''' Katalog the list stays empty.
    ''' </summary>
    Private Sub NastavReferencneMJ()
        ReferencneMJ = New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tMJ), False)
        If EditObjectMJPV.Katalog IsNot Nothing Then
            ReferencneMJ.Add(EditObjectMJPV.Katalog.MJ)
            For Each row As Data.tMjPV In EditObjectMJPV.Katalog.VsetkyMJ
                If row.MJ IsNot EditObjectMJPV.MJ Then
                    ReferencneMJ.Add(row.MJ)
                End If
            Next
        End If
        BLookUpEditReferencnaMJ.Properties.DataSource = ReferencneMJ
    End Sub
    Private Sub EditKarta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Both disabled editors are re-enabled or kept disabled from Typ by AktualizujPoliaMJPV a few
    ''' steps later; a new record also defaults its reference to the catalogue's MJ.
    ''' </summary>
    Public Overrides Sub FormLoad()
        MyBase.FormLoad()
        If ParentObject IsNot Nothing Then
            EditObjectMJPV.Katalog = ParentObject
            BButtonEditEANBalenia.Enabled = False
            BSearchLookUpEditObal.Enabled = False
            If EditMod = Fw.Win.EditMod.Novy Then
                BLookUpEditReferencnaMJ.EditValue = EditObjectMJPV.Katalog.MJ
            End If
            AktualizujPoliaMJPV()
        End If

        ' New records get the parent catalogue and a fresh Guid Oid whether or not ParentObject
        ' was set above.
        If EditMod = Fw.Win.EditMod.Novy Then
            CType(EditObject, Data.tMjPV).Katalog = CType(ParentObject, Data.tKatalog)
            CType(EditObject, Data.tMjPV).Oid = Guid.NewGuid()
        End If


    End Sub

    ''' <summary>
    ''' EndCurrentEdit runs first so Typ and Konstanta hold the user's latest input before they are
    ''' read. Assumes Katalog is set, since the NastavReferencneMJ call and the ObalNeoddeliteľný
    ''' branch both read Katalog's members.
    ''' </summary>
    Private Sub AktualizujPoliaMJPV()
        BindingContext.Item(EditCollection).EndCurrentEdit()
        BRadioGroupCeny.Enabled = False
        BButtonEditEANBalenia.Enabled = (EditObjectMJPV.Typ = Data.eTypMJ.Preparek)
        BSearchLookUpEditObal.Enabled = (EditObjectMJPV.Typ = Data.eTypMJ.Balenie) Or (EditObjectMJPV.Typ = Data.eTypMJ.ObalNeoddeliteľný)
        layZadavatObeMJ.ContentVisible = EditObjectMJPV.Typ = Data.eTypMJ.MJ
        ' Only MJ and Preparek may choose a price mode; any other type is forced to item 0, which
        ' is Prepočet.
        If EditObjectMJPV.Typ = Data.eTypMJ.MJ Or EditObjectMJPV.Typ = Data.eTypMJ.Preparek Then
            BRadioGroupCeny.Enabled = True
        Else
            BRadioGroupCeny.SelectedIndex = 0
        End If
        NastavReferencneMJ()
        Dim isKombinacia As Boolean = EditObjectMJPV.Typ = Data.eTypMJ.ObalNeoddeliteľný
        ' For ObalNeoddeliteľný with Konstanta 2.5, the record is reset to the catalogue MJ, Krát,
        ' 1 and AkoSkupina. With Konstanta already 1, those fields keep their current values.
        If isKombinacia AndAlso EditObjectMJPV.Konstanta <> Decimal.One Then
            EditObjectMJPV.ReferencnaMJ = EditObjectMJPV.Katalog.MJ
            EditObjectMJPV.Funkcia = Data.eFunkciaMJ.Krát
            EditObjectMJPV.Konstanta = Decimal.One
            EditObjectMJPV.UplatnitNa = Data.eUplatnitMJ.AkoSkupina
        End If
        ' These five editors stay locked while the type is ObalNeoddeliteľný, so the reset values
        ' above cannot be edited.
        BLookUpEditMJPV.Enabled = Not isKombinacia
        BLookUpEditReferencnaMJ.Enabled = Not isKombinacia
        BLookUpEditFunkcia.Enabled = Not isKombinacia
        BCalcEditKonstanta.Enabled = Not isKombinacia
        BImageComboBoxUplatnitNa.Enabled = Not isKombinacia
    End Sub
    Private Sub BLookUpEditMJPV_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditMJPV.EditValueChanged
        ' BeginInvoke queues the refresh to run after this event handler returns, instead of
        ' running it inside the value-changed event.
        BeginInvoke(New InvokeDelegate(AddressOf AktualizujPoliaMJPV))
    End Sub

    Private Sub BButtonEditEANBalenia_NacitajNeulozeneEany() Handles BButtonEditEANBalenia.nacitajNeulozeneEany
        BButtonEditEANBalenia.neulozeneEany = DajNeulozeneEany(EditObjectMJPV.Katalog)
    End Sub
    ''' <summary>
    ''' Collects the catalogue EAN, every tEANKarty EAN and every tMjPV EAN of the catalogue,
    ''' including this record's. Duplicates and empty values are kept, and katalog must not be
    ''' Nothing.
    ''' </summary>
    Private Function DajNeulozeneEany(katalog As Data.tKatalog) As List(Of String)
        Dim zoznamEan As New List(Of String)
        zoznamEan.Add(katalog.EAN)
        For Each EANka As Data.tEANKarty In katalog.EANy
            zoznamEan.Add(EANka.Ean)
        Next
        For Each mj As Data.tMjPV In katalog.VsetkyMJ
            zoznamEan.Add(mj.Ean)
        Next
        Return zoznamEan
    End Function
    Private Sub BRadioGroupCeny_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupCeny.SelectedIndexChanged
        SetCeny()
    End Sub
    ''' <summary>
    ''' Shows at most one of the surcharge, fixed price or price-level groups; Prepočet hides all
    ''' three, and an index matching none of the four cases leaves visibility unchanged.
    ''' </summary>
    Private Sub SetCeny()
        Select Case BRadioGroupCeny.SelectedIndex
            Case CInt(Data.eVypocetCenyMJPV.Prepočet)
                NastavViditelnostPrirazka(False)
                NastavViditelnostCeny(False)
                NastavViditelnostHladina(False)
            Case CInt(Data.eVypocetCenyMJPV.PrepočetKoeficient)
                NastavViditelnostPrirazka(True)
                NastavViditelnostCeny(False)
                NastavViditelnostHladina(False)
            Case CInt(Data.eVypocetCenyMJPV.PevnáCena)
                NastavViditelnostPrirazka(False)
                NastavViditelnostCeny(True)
                NastavViditelnostHladina(False)
            Case CInt(Data.eVypocetCenyMJPV.CenováHladina)
                NastavViditelnostPrirazka(False)
                NastavViditelnostCeny(False)
                NastavViditelnostHladina(True)
        End Select

    End Sub
    ''' <summary>
    ''' These three helpers map True to Always and False to Never for a single layout element.
    ''' </summary>
    Private Sub NastavViditelnostCeny(viditelne As Boolean)
        Dim vidPrirazka As DevExpress.XtraLayout.Utils.LayoutVisibility
        If viditelne Then
            vidPrirazka = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            vidPrirazka = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        LayoutControlGroupCena.Visibility = vidPrirazka
    End Sub
    Private Sub NastavViditelnostPrirazka(viditelne As Boolean)
        Dim vidPrirazka As DevExpress.XtraLayout.Utils.LayoutVisibility
        If viditelne Then
            vidPrirazka = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            vidPrirazka = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        LayoutControlGroupPrirazka.Visibility = vidPrirazka
    End Sub
    Private Sub NastavViditelnostHladina(viditelne As Boolean)
        Dim vidPrirazka As DevExpress.XtraLayout.Utils.LayoutVisibility
        If viditelne Then
            vidPrirazka = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            vidPrirazka = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        layCenovaHladina.Visibility = vidPrirazka
    End Sub
    ''' <summary>
    ''' Applies the price-group visibility once the form is displayed, matching the bound
    ''' VypocetCeny value.
    ''' </summary>
    Private Sub EditMJPV_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        SetCeny()
    End Sub
    ''' <summary>
    ''' After a save in new mode, the object is re-linked to the parent catalogue and given a new
    ''' Guid, the same steps FormLoad takes.
    ''' </summary>
    Private Sub EditMJPV_AfterSave() Handles MyBase.AfterSave
        If EditMod = Fw.Win.EditMod.Novy Then
            CType(EditObject, Data.tMjPV).Katalog = CType(ParentObject, Data.tKatalog)
            CType(EditObject, Data.tMjPV).Oid = Guid.NewGuid()
        End If
    End Sub

    Private Sub EditMJPV_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub

    ''' <summary>
    ''' Reruns FormLoad so the new record gets the parent link, the defaults and the control states.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        FormLoad()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxTyp.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf AktualizujPoliaMJPV))
    End Sub

    Private Sub BSearchLookUpEditObal_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditObal.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf NastavMJNeoddObalu))
    End Sub
    ''' <summary>
    ''' Only for ObalNeoddeliteľný with an Obal chosen is the record's MJ replaced by the Obal's MJ;
    ''' other types leave MJ unchanged.
    ''' </summary>
    Private Sub NastavMJNeoddObalu()
        BindingContext.Item(EditCollection).EndCurrentEdit()
        If EditObjectMJPV.Typ = Data.eTypMJ.ObalNeoddeliteľný Then
            If EditObjectMJPV.Obal IsNot Nothing Then
                EditObjectMJPV.MJ = EditObjectMJPV.Obal.MJ
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes each of Cena_1 to Cena_8 whose matching CharakterCeny setting is Nepoužívať, then
    ''' removes five levels in every case. For example, if only CharakterCeny3 is Nepoužívať, Cena_3
    ''' goes and Cena_1, 2 and 4 to 8 remain.
    ''' </summary>
    Private Sub OdstranNepouzivaneCeny(pPrvok As Fw.Win.bImageComboBoxEdit)
        If ADE.Nastavenia.GlobalOasis.CharakterCeny1 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_1)
        End If
        If ADE.Nastavenia.GlobalOasis.CharakterCeny2 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_2)
        End If
        If ADE.Nastavenia.GlobalOasis.CharakterCeny3 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_3)
        End If
        If ADE.Nastavenia.GlobalOasis.CharakterCeny4 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_4)
        End If
        If ADE.Nastavenia.GlobalOasis.CharakterCeny5 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_5)
        End If
        If ADE.Nastavenia.GlobalOasis.CharakterCeny6 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_6)
        End If
        If ADE.Nastavenia.GlobalOasis.CharakterCeny7 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_7)
        End If
        If ADE.Nastavenia.GlobalOasis.CharakterCeny8 <> Data.eCharakterCeny.Nepoužívať Then
        Else
            pPrvok.OdstranItem(Data.eCenoveHladiny.Cena_8)
        End If

        pPrvok.OdstranItem(Data.eCenoveHladiny.Nepouzita)
        pPrvok.OdstranItem(Data.eCenoveHladiny.Žiadna_cena)
        pPrvok.OdstranItem(Data.eCenoveHladiny.Podla_reg_ico)
        pPrvok.OdstranItem(Data.eCenoveHladiny.PreProgramFormuly)
        pPrvok.OdstranItem(Data.eCenoveHladiny.Nákupná_cena)

    End Sub

    ''' <summary>
    ''' Parameterless signature used to queue the update methods through BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
End Class
End Namespace
