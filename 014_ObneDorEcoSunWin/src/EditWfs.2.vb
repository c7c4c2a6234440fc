' Partial form class for editing a single tWfs record, which it reads from the base form's edit
' object. The parameter constructor runs the base constructor, then InitializeComponent, then
' InitProperties, so every bound control exists before binding and Wfs is read only afterwards.
' The parameterless constructor only builds the controls and binds nothing. The step and document
' tabs create their grids only when each page is first initialised.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class EditWfs
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of EditObject. CType returns Nothing when EditObject is Nothing, and throws
    ''' InvalidCastException when it holds another type.
    ''' </summary>
    Public ReadOnly Property Wfs As tWfs
        Get
            Return CType(EditObject, tWfs)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' InitProperties dereferences Wfs without a null check, so EDP must lead to a non-null tWfs
    ''' edit object.
    ''' </summary>
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    ''' <summary>
    ''' Binds the editors to the record: the lookups offer the types, definitions, organisations, cost centres and
    ''' price-offer processes of the form's unit of work; the step editors open the current and the last step.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditPopis, NameOf(tWfs.Popis))
        BindXpoTextEdit(BTextEditCisloDokladu, NameOf(tWfs.CisloDokladu))
        BindXpoDateEdit(BDateEditDatum, NameOf(tWfs.Datum))
        BindXpoDateEdit(BDateEditDatumSplatnosti, NameOf(tWfs.Splatnost))
        BindXpoDateEdit(BDateEditUkoncene, NameOf(tWfs.Ukoncene))
        BindXpoTextEdit(BCalcEditSuma, NameOf(tWfs.Suma))
        BindXpoTextEdit(BCalcEditRok, NameOf(tWfs.Rok))
        BindXpoTextEdit(BCalcEditPocKrokov, NameOf(tWfs.PoradieKroku))
        BindXpoTextEdit(BMemoEditHistoriaSchvalovania, NameOf(tWfs.HistoriaSchvalovania))
        BindXpoTextEdit(RatingControl1, NameOf(tWfs.Rating1))
        BindXpoTextEdit(RatingControl2, NameOf(tWfs.Rating2))
        BindXpoTextEdit(RatingControl3, NameOf(tWfs.Rating3))
        BindXpoTextEdit(RatingControl4, NameOf(tWfs.Rating4))
        BindXpoTextEdit(RatingControl5, NameOf(tWfs.Rating5))
        BindImageComboBoxEditEnum(BImageComboBoxStav, GetType(eWfsStav), NameOf(tWfs.Stav), False)
        BindImageComboBoxEditEnum(BImageComboBoxPredbeznyStav, GetType(eWfsStav), NameOf(tWfs.PredbeznyStav), False)
        BindXpoLookupView(BLookUpEditTyp, NameOf(tWfsTyp.Nazov), GetView(Of tWfsTyp)(Nothing, Nothing), NameOf(tWfs.Typ) & "!", {NameOf(tWfsTyp.Nazov)}, 0)
        BindSearchLookUpEditLinq(pBSearchLookUpEditDefinicia, NameOf(tWfsDefinicia.Nazov), New QueryHelper(GetQuery(Of tWfsDefinicia)(), DajCriteriaDefinicie()),
                                 NameOf(tWfs.Definicia) & "!", {NameOf(tWfsDefinicia.Nazov), NameOf(tWfsDefinicia.NadSumu)}, 0, 600)
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqDodavatel, NameOf(tOrganizacia.Nazov), New QueryHelper(GetQuery(Of tOrganizacia)(), Nothing),
                                 NameOf(tWfs.Organizacia) & "!", {"IdOrganizacie", NameOf(tOrganizacia.Nazov), "ICO"}, 0, 750)
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqSchvalujeOrganizacia, NameOf(tOrganizacia.Nazov), New QueryHelper(GetQuery(Of tOrganizacia)(), Nothing),
                                 NameOf(tWfs.SchvalujeOrganizacia) & "!", {"IdOrganizacie", NameOf(tOrganizacia.Nazov), "ICO"}, 0, 750)
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqHS, NameOf(tHS.Nazov), New QueryHelper(GetQuery(Of tHS)(), Nothing),
                                 NameOf(tWfs.HS) & "!", {"Cislo", NameOf(tHS.Nazov)}, 0, 600)
        ' The price-offer lookup queries the same tWfs table but filters with "Oid <> ?" on the
        ' current Oid, so a record cannot be picked as its own price offer.
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqCenovaPonuka, NameOf(tWfs.Popis), New QueryHelper(GetQuery(Of tWfs)(), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid <> ?", Wfs.Oid)),
                                 NameOf(tWfs.CenovaPonuka) & "!", {NameOf(tWfs.CisloDokladu), NameOf(tWfs.Popis), NameOf(tWfs.Suma)}, 0, 750)
        ' Shows the step as "order. definition name". For example, step 3 with definition
        ' "Kontrola" gives "3. Kontrola", and a step without a definition gives "3. ". With no
        ' current step, EditValue is left unchanged, but SetParams still runs.
        If Wfs.AktualnyKrok IsNot Nothing Then BButtonEditOtvorAktualKrok.EditValue = $"{Wfs.AktualnyKrok.PoradieKroku}. {Wfs.AktualnyKrok.DefiniciaKrok?.Nazov}"
        BButtonEditOtvorAktualKrok.SetParams(Wfs, NameOf(tWfs.AktualnyKrok))
        ' Same text format as the current-step editor, built from PoslednyKrok.
        If Wfs.PoslednyKrok IsNot Nothing Then BButtonEditOtvorPredoslyKrok.EditValue = $"{Wfs.PoslednyKrok.PoradieKroku}. {Wfs.PoslednyKrok.DefiniciaKrok?.Nazov}"
        BButtonEditOtvorPredoslyKrok.SetParams(Wfs, NameOf(tWfs.PoslednyKrok))
        ' Runs only after every binding above is in place.
        InitPanels()
    End Sub

    ''' <summary>
    ''' The pages build their panels when first shown: the approval steps of the record, and its documents (the
    ''' attachments the PDF viewer shows).
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPageKroky Then
            Dim panelKroky As New Fw.Win.uPanelGrid()
            page.AddPanel(panelKroky, LayNew)
            ' The steps grid edits the Kroky collection of this record, and each row opens an
            ' EditWfsKrok form.
            panelKroky.InitAsChildEdit(EditObject, NameOf(tWfs.Kroky), GetType(EditWfsKrok), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageDokumenty Then
            PanelGridPrilohy = New uPanelGridFileEcoSun()
            page.AddPanel(PanelGridPrilohy, LayNew)
            ' No detail form type is given for attachments, unlike the steps grid, which passes
            ' EditWfsKrok.
            PanelGridPrilohy.InitAsChildEdit(EditObject, NameOf(tWfs.Prilohy), Nothing, AplikaciaWin, True, Nothing, True)
            ' The viewer receives this same panel instance. Its PanelGridPrilohy is set only here,
            ' so until the Documents page is first initialised it has no attachment panel.
            PdfViewer1.PanelGridPrilohy = PanelGridPrilohy
        End If
    End Sub
End Class
