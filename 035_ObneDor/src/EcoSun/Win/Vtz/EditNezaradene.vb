' Edit form for one tVtzZariadenieNezaradene record, built on EditZariadenieBase. The
' parameterised constructor, outside design mode, marks the record as EnumDruhVTZ.Nezaradené,
' binds every control to a property of EditObject and hooks the child grid panels to its
' collection properties. Lookup lists load through EditUnitOfWork, so picked objects belong to the
' same unit of work as the edited record. The Load handler runs after binding: it calls NovyZaznam
' and LoadInitControls, copies the parameter captions onto the layout, commits the pending edit
' and hides optional items.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Vtz
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Vtz
Partial Public Class EditNezaradene
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Returns EditObject through an implicit conversion, so reading it throws if EditObject is not
    ''' a tVtzZariadenieNezaradene.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieNezaradene
        Get
            Return EditObject
        End Get
    End Property

    ' Constructor
    Public Sub New()
        ' Designer path: nothing is bound and oPomocnyObjekt stays unset here.
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runtime path, taking the edit parameters that the base class uses to supply EditObject and
    ''' EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Skipped in design mode, where binding would need a live unit of work and data.
            InitProperties()
        End If
        ' Runs after InitProperties, so oPomocnyObjekt ends up holding EditObject rather than the
        ' enum value assigned there.
        oPomocnyObjekt = EditObject
    End Sub

    Private Sub InitProperties()
        ' Sets the kind before any binding, so the controls and filtered lookups below see a
        ' Nezaradené record.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Nezaradené
        Me.oPomocnyObjekt = EnumDruhVTZ.Nezaradené
        ' This edit needs the unit of work, type and property name in addition to the ordinary
        ' binding on the next line.
        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(tVtzZariadenieNezaradene), tVtzZariadenieNezaradene.Fields.EvidencneCislo.PropertyName)
        '//Standartneho nastavenia properties control-u
        BindXpoTextEdit(Me.BTextEditEvidencneCislo, tVtzZariadenieNezaradene.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(Me.BTextEditNazov, tVtzZariadenieNezaradene.Fields.Nazov.PropertyName)
        BindXpoTextEdit(Me.BTextEditVyrobneCislo, tVtzZariadenieNezaradene.Fields.SerioveCislo.PropertyName)
        BindXpoTextEdit(Me.BTextEditTypoveOznacenie, tVtzZariadenieNezaradene.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(Me.BTextEditRokVyroby, tVtzZariadenieNezaradene.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(Me.BTextEditVyrobca, tVtzZariadenieNezaradene.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(Me.BTextEditDokumentacia, tVtzZariadenieNezaradene.Fields.Dokumentacia.PropertyName)

        ' Five generic value fields; their captions come from the record in the Load handler.
        BindXpoTextEdit(Me.BTextEditPrvyParameter, tVtzZariadenieNezaradene.Fields.PrvyParameter.PropertyName)
        BindXpoTextEdit(Me.BTextEditDruhyParameter, tVtzZariadenieNezaradene.Fields.DruhyParameter.PropertyName)
        BindXpoTextEdit(Me.BTextEditTretiParameter, tVtzZariadenieNezaradene.Fields.TretiParameter.PropertyName)
        BindXpoTextEdit(Me.BTextEditStvrtyParameter, tVtzZariadenieNezaradene.Fields.StvrtyParameter.PropertyName)
        BindXpoTextEdit(Me.BTextEditPiatyParameter, tVtzZariadenieNezaradene.Fields.PiatyParameter.PropertyName)

        BindXpoDateEdit(Me.BDateEditDatumZaradenia, tVtzZariadenieNezaradene.Fields.DatumZaradenia.PropertyName)
        BindXpoTextEdit(BTextEditUmiestnenieText, tVtzZariadenieNezaradene.Fields.UmiestnenieText.PropertyName)

        'list box
        BindXpoLookup(BLookUpEditXnoTypZariadenia, tTypZariadenia.Fields.PopisZariadenie.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tTypZariadenia)), CType(tVtzZariadenieNezaradene.Fields.TypCisZariadenia, OperandProperty).PropertyName & "!", tTypZariadenia.Fields.PopisZariadenie.PropertyName)
        ' Uses the literal property name "UmiestnenieObjekt" instead of a Fields definition; the
        ' trailing "!" binds the referenced object itself, as in the other lookups.
        BindXpoLookup(Me.BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", tUmiestnenie.Fields.Popis.PropertyName)
        ' Only measurement kinds whose DruhVtz is Nezaradené are offered.
        BindXpoLookup(Me.BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nezaradené)), CType(tVtzZariadenieNezaradene.Fields.DruhMerania, OperandProperty).PropertyName & "!", tDruhMerania.Fields.Nazov.PropertyName)
        ' The drop-down shows login, surname and first name columns.
        BindXpoLookup(Me.BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), CType(tVtzZariadenieNezaradene.Fields.Technik, OperandProperty).PropertyName & "!", New String() {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
        ' A server-mode collection source, showing the organisation name and postal address.
        BindXpoGridLookUp(Me.BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), CType(tVtzZariadenieNezaradene.Fields.Organizacia, OperandProperty).PropertyName & "!", New String() {tOrganizacia.Fields.Nazov.PropertyName, CType(tOrganizacia.Fields.PostovaAdresa, OperandProperty).PropertyName})
        ' Visibility is read from the application setting "CrmModulyPrevadzky" before the lookup
        ' is bound.
        Me.BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        BindXpoGridLookUp(Me.BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), CType(tVtzZariadenieNezaradene.Fields.Prevadzka, OperandProperty).PropertyName & "!", New String() {tPrevadzka.Fields.Nazov.PropertyName})

        ' The note is edited as rich text in an RTF panel.
        BindXpoRtfPanel(Me.RtFpanelPoznamkaNezaradene, tVtzZariadenieNezaradene.Fields.Poznamka.PropertyName)

        BindXpoLookup(Me.BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), CType(tVtzZariadenieNezaradene.Fields.Stav, OperandProperty).PropertyName & "!", tStavZariadenia.Fields.Nazov.PropertyName)
        BindXpoTextEdit(Me.BTextEditPopisStavu, tVtzZariadenieNezaradene.Fields.PopisStavu.PropertyName)
        BindXpoCheckEdit(Me.BCheckEditVyhovujeStavu, tVtzZariadenieNezaradene.Fields.VyhovujePrevadzke.PropertyName)

        ' skupina VTZ
        Dim XpcollSkupinaVtz As XPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nezaradené))
        ' The bound property name comes from tVtzZariadenieElektricke's Skupina field, so the
        ' edited record must expose a property with that same name; the list is filtered to
        ' Nezaradené groups.
        Me.BindXpoLookup(Me.BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, XpcollSkupinaVtz, CType(tVtzZariadenieElektricke.Fields.Skupina, OperandProperty).PropertyName & "!", New String() {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
        '//Init panelov Vtz
        Me.SetGridPanels()
    End Sub

    ' Inicializácia gridpanelov
    Private Sub SetGridPanels()
        ' Definície prehliadok
        UPanelGridDefiniciaPrehliadky.InitAsChildEdit(Me.EditObject, tVtzZariadenieNezaradene.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), Me.AplikaciaWin, True)

        ' Prehliadky
        UPanelGridPrehliadkyNezaradene.DC_Postfix = "Polozky"

        ' DC_Postfix is set before InitAsChildEdit so the panel already has it when it
        ' initialises.
        UPanelGridPrehliadkyNezaradene.InitAsChildEdit(Me.EditObject, tVtzZariadenieNezaradene.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), Me.AplikaciaWin, True)

        ' Poruchy
        UPanelGridPorucha.InitAsChildEdit(Me.EditObject, tVtzZariadenieNezaradene.Fields.Poruchy.PropertyName, Nothing, Me.AplikaciaWin, True)

        ' Prílohy
        UPanelGridFilePrilohy.InitAsChildEdit(Me.EditObject, tVtzZariadenieNezaradene.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, True)
        ' Passing Nothing as the edit type gives this panel, like the other panels given Nothing,
        ' no dedicated detail form.
        UPanelGridFileObrazky.InitAsChildEdit(Me.EditObject, tVtzZariadenieNezaradene.Fields.Obrazky.PropertyName, Nothing, Me.AplikaciaWin, True)
        ' Zoznamy dokumentácie
        UPanelGridPolozkyZariadeniaNezaradene.InitAsChildEdit(Me.EditObject, CType(tVtzZariadenieNezaradene.Fields.Polozky, OperandProperty).PropertyName, Nothing, Me.AplikaciaWin, True)
        ' Polozky and ZoznamDokumentacie are given as OperandProperty names, the same way as the
        ' lookup bindings.
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(Me.EditObject, CType(tVtzZariadenieNezaradene.Fields.ZoznamDokumentacie, OperandProperty).PropertyName, Nothing, Me.AplikaciaWin, True)
    End Sub

    ''' <summary>
    ''' Runs after the constructor, so all bindings and child panels already exist.
    ''' </summary>
    Private Sub EditNezaradene_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode = False Then

            'Init property povinosti:
            NovyZaznam()
            LoadInitControls()

            ' Layout captions come from the record's parameter names, so each label matches the
            ' value bound below it.
            Me.LayoutControlItemPrvy.Text = DirectCast(EditObject, tVtzZariadenieNezaradene).NazovPrvehoParametra
            Me.LayoutControlItemDruhy.Text = DirectCast(EditObject, tVtzZariadenieNezaradene).NazovDruhehoParametra
            Me.LayoutControlItemTreti.Text = DirectCast(EditObject, tVtzZariadenieNezaradene).NazovTretiehoParametra
            Me.LayoutControlItemStvrty.Text = DirectCast(EditObject, tVtzZariadenieNezaradene).NazovStvrtehoParametra
            Me.LayoutControlItemPiaty.Text = DirectCast(EditObject, tVtzZariadenieNezaradene).NazovPiatehoParametra
            ' Commits pending edits at the current binding position of EditCollection, so values
            ' set by NovyZaznam and LoadInitControls reach the record.
            Me.BindingContext(EditCollection).EndCurrentEdit()

            Me.SkryLayoutItem(BGridLookUpEditXnoPrevadzka, Me.LayoutControlItemPrevadzka)
            ' Hides the inspection-definition button and its layout item according to the module
            ' key "VtzModulyPrehliadky".
            Me.SkryLayoutItemForButton(Me.BSimpleButtonDefiniciaPrehliadok, Me.LayoutControlItemDefiniciaPrehliadok, "VtzModulyPrehliadky")
        End If
    End Sub

End Class
End Namespace
