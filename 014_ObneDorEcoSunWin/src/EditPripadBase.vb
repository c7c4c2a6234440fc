' Provides the shared edit form for a case record (tPripad), binding whichever editors a layout
' supplies to the record's properties and presetting links for new records. The constructors run a
' license check. InitBaseControls then fills the new record from the opening control, the form
' parameters or the parent object. It also binds the text, date, lookup and checked-combo editors,
' disabling the balance figures without permission. The Load handler binds the lookups that depend
' on the case type and handles numbering, while event handlers refilter dependent lookups when the
' organization or category changes. BeforeSave sets the Zaldera priority and sends notification
' mails, and other members apply templates, edit recurrence and create a first task.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI

''' <summary>
''' The edited record is always handled as tPripad through EditObjectPripad. Several application
''' flags (ElneNex, Zaldera, Elvetra, AldeRix, Qualatra, ZenvoLor, ObneDorDat) switch parts of the
''' binding and behaviour on or off.
''' </summary>
Public Class EditPripadBase
    Inherits _frmEditDetail

    ''' <summary>
    ''' The editors are public WithEvents fields, so the Handles clauses below attach to them. Most
    ''' binding code checks each one for Nothing first, which lets a layout leave editors out.
    ''' </summary>
    Public WithEvents pBGridLookUpEditOrganizacia As bSearchLookUpEditLinq
    Public WithEvents pBSearchLookUpEditPartner As bSearchLookUpEditLinq
    Public WithEvents pBTextEditCislo As bTextEdit
    Public WithEvents pBTextEditPopis As bTextEdit
    Public WithEvents pBTextEditMiesto As bTextEdit
    Public WithEvents pBGridLookUpEditNadProjekt As bSearchLookUpEditLinqPripad

    Public WithEvents pBLookUpKategoria As bLookUpEditXpc
    Public WithEvents pBLookUpKategoria2 As bLookUpEditXpc

    Public WithEvents pBLookUpHS As bLookUpEditXpc
    Public WithEvents pBDateEditTerminDokoncenia As bDateEdit
    Public WithEvents pBDateEditDatum1 As bDateEdit
    Public WithEvents pBLayoutDatum1 As bLayoutControlItem
    Public WithEvents pBLookUpZodpovedny As bLookUpEditXpc
    Public WithEvents pBLookUpStav As bLookUpEditXpc
    Public WithEvents pBLookUpStav2 As bLookUpEditXpc
    Public WithEvents pBLookUpStavUctovny As bLookUpEditXpc
    Public WithEvents pImageComboBoxEditPriorita As bImageComboBoxEdit
    Public WithEvents pImageComboBoxEditPrioritaZALDERA As bImageComboBoxEdit
    Public WithEvents pBCalcEditPercenta As bCalcEdit
    Public WithEvents pBCheckDokonceny As bCheckEdit
    Public WithEvents pBCheckUzavrety As bCheckEdit
    Public WithEvents pBCheckSledovatAkoZakazku As bCheckEdit
    Public WithEvents pBLookUpPodkategoria As bLookUpEditXpc
    Public WithEvents pBCheckedComboBoxEditXpcPodKategorie As bCheckedComboBoxEditXpc
    Public WithEvents pBGridLookUpEditPrevadzka As bSearchLookUpEditLinq
    Public WithEvents pBGridLookUpEditZariadenie As bSearchLookUpEditLinq
    Public WithEvents pBDateEditDatumVytvorenia As bDateEdit
    Public WithEvents pBDateEditUzavrete As bDateEdit
    Public WithEvents pBLookUpVytvoril As bLookUpEditXpc
    Public WithEvents pBCalcEditVynosyPlan As bCalcEdit
    Public WithEvents pBTextEditPopis2 As bTextEdit
    Public WithEvents pBDateEditOtvorene As bDateEdit
    Public WithEvents pBCalcEditVynosy As bCalcEdit
    Public WithEvents pBCalcEditNakladyPlan As bCalcEdit
    Public WithEvents pBCalcEditNaklady As bCalcEdit
    Public WithEvents pBCalcEditNakladyOstatne As bCalcEdit
    Public WithEvents pBGridLookUpEditZiskalOsoba As bSearchLookUpEditLinq
    Public WithEvents pBCheckedComboBoxDalsiZodp As bCheckedComboBoxEdit
    Public WithEvents pBCheckedComboBoxSleduju As bCheckedComboBoxEdit
    Public WithEvents pBImageComboBoxEditGenerujFVZapozicka As bImageComboBoxEdit
    Public WithEvents pBTextEditTag1 As bTextEdit
    Public WithEvents pBCheckEditTag As bCheckEdit
    Public WithEvents pBCalcEditDobaSplatnosti As bCalcEdit
    Public WithEvents pBLayoutSatvPriPreberani As bLayoutControlItem
    Public WithEvents pBEditStavPriPreberani As bMemoEdit
    Public WithEvents pBLayoutPopisZavady As bLayoutControlItem
    Public WithEvents pBEditPopisZavady As bMemoEdit
    Public WithEvents pBLayoutPopisPrac As bLayoutControlItem
    Public WithEvents pBEditPopisPrac As bMemoEdit
    Public WithEvents pBLayoutPrislusenstvo As bLayoutControlItem
    Public WithEvents pBEditPrislusenstvo As bMemoEdit
    Public WithEvents pBEditPrijatePotvrdenie As bMemoEdit
    Public WithEvents pBEditDatumPredaja As bDateEdit
    Public WithEvents pBEditDatum1 As bDateEdit

    Public WithEvents pBCalcEditStavTacho As bCalcEdit
    Public WithEvents pBCalcEditPrijataZaloha As bCalcEdit

    Public WithEvents pUPanelOsoba As uPanelOsoba
    Public WithEvents pBSpinEditPocetDni As bSpinEdit
    Public WithEvents pBLayoutUzavrete As bLayoutControlItem

    ''' <summary>
    ''' Casts EditObject on every call. CType on a reference type throws InvalidCastException if
    ''' EditObject is not a tPripad.
    ''' </summary>
    Public ReadOnly Property EditObjectPripad() As tPripad
        Get
            Return CType(EditObject, tPripad)
        End Get
    End Property

    ''' <summary>
    ''' The parameterless constructor serves the designer. The license check runs only at run time.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            InitLicense()
        End If
    End Sub

    ''' <summary>
    ''' The base form receives the parameters before the components are built, and the license check
    ''' runs last.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Not Systemove.IsDesignMode Then
            InitLicense()
        End If

    End Sub

    ''' <summary>
    ''' The caption swap for Datum1 runs before the design-mode exit. Everything after that exit
    ''' reads application or record data.
    ''' </summary>
    Protected Overridable Sub InitBaseControls()
        If pBLayoutDatum1 IsNot Nothing Then
            If EditUnitOfWork.AplikaciaData.SpolocneAppData.ElneNex Then
                pBLayoutDatum1.Text = My.Resources.Pro_EditPripadBase_Navrat
                pBLayoutDatum1.CustomizationFormText = My.Resources.Pro_EditPripadBase_Navrat
            End If
        End If
        If Systemove.IsDesignMode Then Exit Sub
        ' The establishment and person lookups lose their edit buttons, while the equipment lookup
        ' keeps them.
        pBGridLookUpEditPrevadzka.VypniEditTlacitka = True
        pBGridLookUpEditZariadenie.VypniEditTlacitka = False
        If pBGridLookUpEditZiskalOsoba IsNot Nothing Then
            pBGridLookUpEditZiskalOsoba.VypniEditTlacitka = True
        End If
        ' Presets apply only to new records, and later assignments overwrite earlier ones. For
        ' example, an organization copied from the opening form is replaced when ParentObject is a
        ' tPrevadzka, because that branch sets Organizacia from the establishment.
        If EditMod = EditMod.NovyZaznam Then
            If EDP.ParentControl IsNot Nothing Then
                ' When the form was opened from a bGridLookUpEditXno that sits on another
                ' EditPripadBase, that form's organization is copied over. A DBNull value skips
                ' the copy. The object is fetched through EditUnitOfWork so that it belongs to
                ' this form's session.
                If TypeOf (EDP.ParentControl) Is bGridLookUpEditXno Then
                    Dim x = CType(EDP.ParentControl, Control)
                    Dim p = x.FindForm()
                    If TypeOf p Is EditPripadBase Then
                        If Not Equals(CType(p, EditPripadBase).pBGridLookUpEditOrganizacia.EditValue, DBNull.Value) Then
                            Me.EditObjectPripad.Organizacia = CType(EditUnitOfWork.GetObjectByOid(CType(p, EditPripadBase).pBGridLookUpEditOrganizacia.EditValueObject), tOrganizacia)
                        End If
                    End If
                End If
            End If
            ' A non-empty PomGuid selects the parent case by Oid and sets Typ from PomParam. If no
            ' case has that Oid, FindObject returns Nothing and Pripad is set to Nothing.
            If EDP?.FormParam IsNot Nothing Then
                If EDP.FormParam.PomGuid <> Guid.Empty Then
                    Me.EditObjectPripad.Pripad = EditUnitOfWork.FindObject(Of tPripad)(
                    CriteriaOperator.Parse("Oid=?", EDP?.FormParam.PomGuid))
                    Me.EditObjectPripad.Typ = EDP?.FormParam.PomParam
                End If
            End If
            ' Only the first TypeOf test that matches applies. The establishment branch also
            ' carries over its organization, and the organization branch sets only Organizacia.
            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tOrganizacia Then
                    Me.EditObjectPripad.Organizacia = CType(ParentObject, tOrganizacia)
                ElseIf TypeOf ParentObject Is tPrevadzka Then
                    Me.EditObjectPripad.Prevadzka = CType(ParentObject, tPrevadzka)
                    Me.EditObjectPripad.Organizacia = CType(ParentObject, tPrevadzka).Organizacia
                ElseIf TypeOf ParentObject Is tOsoba Then
                    Me.EditObjectPripad.Osoba = CType(ParentObject, tOsoba)
                ElseIf TypeOf ParentObject Is tZariadenie Then
                    Me.EditObjectPripad.Zariadenie = CType(ParentObject, tZariadenie)
                ElseIf TypeOf ParentObject Is tPripad Then
                    Me.EditObjectPripad.Pripad = CType(ParentObject, tPripad)
                ElseIf TypeOf ParentObject Is tDoklad Then
                    If CType(ParentObject, tDokladFenrevelShop).Organizacia IsNot Nothing Then
                        Dim q = CType(ParentObject, tDokladFenrevelShop).Organizacia
                        If q.Uow IsNot Me.EditObjectPripad.Uow Then
                            q = CType(Me.EditObjectPripad.Uow, UnitOfWorkSun).FindObjectByOid(Of tOrganizacia)(q.Oid)
                        End If
                        Me.EditObjectPripad.Organizacia = q
                        Me.EditObjectPripad.SledovatAkoZakazku = True
                    End If
                End If
            End If
        End If

        ' Each simple editor is bound only when the layout has it. NameOf keeps the property names
        ' in step with tPripad.
        If Not pBTextEditPopis Is Nothing Then BindXpoTextEdit(pBTextEditPopis, NameOf(tPripad.Popis))  'název
        If Not pBTextEditMiesto Is Nothing Then BindXpoTextEdit(pBTextEditMiesto, NameOf(tPripad.Miesto))
        If Not pBTextEditPopis2 Is Nothing Then BindXpoTextEdit(pBTextEditPopis2, NameOf(tPripad.Popis2))
        If Not pBTextEditCislo Is Nothing Then BindXpoTextEdit(pBTextEditCislo, NameOf(tPripad.Cislo))
        If Not pBDateEditDatumVytvorenia Is Nothing Then BindXpoDateEdit(pBDateEditDatumVytvorenia, NameOf(tPripad.Datum))
        If Not pBDateEditTerminDokoncenia Is Nothing Then BindXpoDateEdit(pBDateEditTerminDokoncenia, NameOf(tPripad.Termin))
        If Not pBDateEditOtvorene Is Nothing Then BindXpoDateEdit(pBDateEditOtvorene, NameOf(tPripad.DatumOtvorenia))
        If Not pBDateEditUzavrete Is Nothing Then BindXpoDateEdit(pBDateEditUzavrete, NameOf(tPripad.DatumUzavretia))
        ' Calc and spin editors also go through BindXpoTextEdit, which binds EditValue just like
        ' the text editors.
        If Not pBCalcEditStavTacho Is Nothing Then BindXpoTextEdit(pBCalcEditStavTacho, NameOf(tPripad.StavTacho))
        If Not pBCalcEditPrijataZaloha Is Nothing Then BindXpoTextEdit(pBCalcEditPrijataZaloha, NameOf(tPripad.PrijataZaloha))
        If Not pBSpinEditPocetDni Is Nothing Then BindXpoTextEdit(pBSpinEditPocetDni, NameOf(tPripad.PocetDni))
        If pBDateEditDatum1 IsNot Nothing Then BindXpoDateEdit(pBDateEditDatum1, NameOf(tPripad.Datum1))

        ' The permission is read once and reused for all five figures. Only Povolene binds an
        ' editor. Any other answer leaves it unbound and disabled, so the revenue and cost values
        ' never appear in it.
        Dim pm As Fw.Data.ePristup = Fw.Data.ePristup.Nepovolene
        pm = AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu")
        If Not (pBCalcEditVynosy Is Nothing) Then
            If pm = Fw.Data.ePristup.Povolene Then
                BindXpoTextEdit(pBCalcEditVynosy, NameOf(tPripad.Vynosy))
            Else
                pBCalcEditVynosy.Enabled = False
            End If
        End If
        If Not (pBCalcEditVynosyPlan Is Nothing) Then
            If pm = Fw.Data.ePristup.Povolene Then
                BindXpoTextEdit(pBCalcEditVynosyPlan, NameOf(tPripad.VynosyPlan))
            Else
                pBCalcEditVynosyPlan.Enabled = False
            End If
        End If
        If Not (pBCalcEditNaklady Is Nothing) Then
            If pm = Fw.Data.ePristup.Povolene Then
                BindXpoTextEdit(pBCalcEditNaklady, NameOf(tPripad.Naklady))
            Else
                pBCalcEditNaklady.Enabled = False
            End If
        End If
        If Not (pBCalcEditNakladyOstatne Is Nothing) Then
            If pm = Fw.Data.ePristup.Povolene Then
                BindXpoTextEdit(pBCalcEditNakladyOstatne, NameOf(tPripad.NakladyOstatne))
            Else
                pBCalcEditNakladyOstatne.Enabled = False
            End If
        End If
        If Not (pBCalcEditNakladyPlan Is Nothing) Then
            If pm = Fw.Data.ePristup.Povolene Then
                BindXpoTextEdit(pBCalcEditNakladyPlan, NameOf(tPripad.NakladyPlan))
            Else
                pBCalcEditNakladyPlan.Enabled = False
            End If
        End If
        If Not pBCalcEditPercenta Is Nothing Then BindXpoTextEdit(pBCalcEditPercenta, NameOf(tPripad.HotovePercent))

        ' Both user lookups use the view of valid users and show and store by login name.
        If Not pBLookUpVytvoril Is Nothing Then BindXpoLookupView(pBLookUpVytvoril, tUzivatel.Fields.LoginMeno.PropertyName, XpViewPlatniUzivatelia, NameOf(tPripad.Vytvoril) & "!",
                                                                                   {tUzivatel.Fields.LoginMeno.PropertyName})    'vytvoril -login
        If Not pBLookUpZodpovedny Is Nothing Then BindXpoLookupView(pBLookUpZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName, XpViewPlatniUzivatelia, NameOf(tPripad.Zodpovedny) & "!",
                                                                                        {tUzivatel.Fields.LoginMeno.PropertyName})
        ' Both checked combos list valid users by LoginMeno and store their Oids. BeforeSave later
        ' reads DalsiZodpovedni and SledujuOid as the extra mail recipients.
        If Not pBCheckedComboBoxDalsiZodp Is Nothing Then BindCheckedComboBox(pBCheckedComboBoxDalsiZodp, Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork), "LoginMeno", NameOf(tPripad.Oid), NameOf(tPripad.DalsiZodpovedni))
        If Not pBCheckedComboBoxSleduju Is Nothing Then BindCheckedComboBox(pBCheckedComboBoxSleduju, Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork), "LoginMeno", NameOf(tPripad.Oid), NameOf(tPripad.SledujuOid))

        If Not pBCheckDokonceny Is Nothing Then BindXpoCheckEdit(pBCheckDokonceny, NameOf(tPripad.Dokoncene))
        If Not pBCheckUzavrety Is Nothing Then BindXpoCheckEdit(pBCheckUzavrety, NameOf(tPripad.Uzavrete))
        If Not pBCheckEditTag Is Nothing Then BindXpoCheckEdit(pBCheckEditTag, NameOf(tPripad.Tag))

        If Not pBImageComboBoxEditGenerujFVZapozicka Is Nothing Then BindImageComboBoxEditEnum(pBImageComboBoxEditGenerujFVZapozicka, GetType(enumSposobFakturacieZapozicky), NameOf(tPripad.GenerujFVZapozicky), False)

        ' New and duplicated records offer only organizations whose Neplatny is False. Existing
        ' records query every organization, so one chosen earlier and later marked Neplatny still
        ' displays.
        If Not pBGridLookUpEditOrganizacia Is Nothing Then
            If EditMod = EditMod.NovyZaznam Or EditMod = EditMod.Duplikovat Then
                Dim org = From z In GetQuery(Of tOrganizacia)() Where z.Neplatny = False
                BindSearchLookUpEditLinq(pBGridLookUpEditOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, org, NameOf(tPripad.Organizacia) & "!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
            Else
                BindSearchLookUpEditLinq(pBGridLookUpEditOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, GetQuery(Of tOrganizacia)(), NameOf(tPripad.Organizacia) & "!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
            End If
        End If
        ' The partner lookup follows the same rule as the organization lookup but writes to
        ' Partner.
        If Not pBSearchLookUpEditPartner Is Nothing Then
            If EditMod = EditMod.NovyZaznam Or EditMod = EditMod.Duplikovat Then
                Dim org = From z In GetQuery(Of tOrganizacia)() Where z.Neplatny = False
                BindSearchLookUpEditLinq(pBSearchLookUpEditPartner, tOrganizacia.Fields.Nazov.PropertyName, org, NameOf(tPripad.Partner) & "!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
            Else
                BindSearchLookUpEditLinq(pBSearchLookUpEditPartner, tOrganizacia.Fields.Nazov.PropertyName, GetQuery(Of tOrganizacia)(), NameOf(tPripad.Partner) & "!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
            End If
        End If

        ' The parent-case lookup lists every case. Its display member and columns come from the
        ' application data.
        If Not pBGridLookUpEditNadProjekt Is Nothing Then
            BindSearchLookUpEditLinq(pBGridLookUpEditNadProjekt, SpolFunES.GetDisplayMemberPripad(AplikaciaData), GetQuery(Of tPripad)(), NameOf(tPripad.Pripad) & "!", SpolFunES.GetStlpcePripad(AplikaciaData), 750)
        End If
        ' The establishment lookup shows its ID, name and postal city.
        ' NastavLookupyPodlaOrganizacie narrows it whenever the organization changes.
        If Not pBGridLookUpEditPrevadzka Is Nothing Then
            BindSearchLookUpEditLinq(pBGridLookUpEditPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, GetQuery(Of tPrevadzka)(), NameOf(tPripad.Prevadzka) & "!", {tPrevadzka.Fields.IdPrevadzky.PropertyName, tPrevadzka.Fields.Nazov.PropertyName, tPrevadzka.Fields.PostovaAdresa.Mesto.PropertyName}, 750)
        End If

        ' With VyberPripadKategoria set, equipment is shown by CelyNazovKategoria with a category
        ' column, and otherwise by name alone. The equipment lookup also receives the case as its
        ' ParentObject.
        If Not pBGridLookUpEditZariadenie Is Nothing Then
            If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VyberPripadKategoria Then
                BindSearchLookUpEditLinq(pBGridLookUpEditZariadenie, "CelyNazovKategoria", GetQuery(Of tZariadenie)(), NameOf(tPripad.Zariadenie) & "!", {tZariadenie.Fields.EvidencneCislo.PropertyName, "Kategoria.Nazov", tZariadenie.Fields.Nazov.PropertyName}, 750)
            Else
                BindSearchLookUpEditLinq(pBGridLookUpEditZariadenie, tZariadenie.Fields.Nazov.PropertyName, GetQuery(Of tZariadenie)(), NameOf(tPripad.Zariadenie) & "!", {tZariadenie.Fields.EvidencneCislo.PropertyName, tZariadenie.Fields.Nazov.PropertyName}, 750)
            End If
            pBGridLookUpEditZariadenie.ParentObject = EditObjectPripad
        End If

        ' Under Qualatra only persons with a surname and Funkcia "P" are offered, and otherwise
        ' any person with a surname. Under ElneNex the list is limited to the case's current
        ' organization. That filter is fixed here, because the organization handler refilters only
        ' the establishment and equipment lookups.
        If Not pBGridLookUpEditZiskalOsoba Is Nothing Then
            If AplikaciaData.SpolocneAppData.Qualatra Then
                Dim osoby = From os In GetQuery(Of tOsoba) Where os.Priezvisko IsNot Nothing And os.Funkcia = "P"
                BindSearchLookUpEditLinq(pBGridLookUpEditZiskalOsoba, "CeleMeno", osoby, NameOf(tPripad.ZiskalOsoba) & "!", New String() {"PriezviskoMenoTitul", "Funkcia"}, 750)
            Else
                Dim osoby = From os In GetQuery(Of tOsoba) Where os.Priezvisko IsNot Nothing
                If AplikaciaData.SpolocneAppData.ElneNex Then
                    osoby = From x In osoby Where x.Organizacia.Oid = EditObjectPripad.Organizacia.Oid
                End If
                BindSearchLookUpEditLinq(pBGridLookUpEditZiskalOsoba, "CeleMeno", osoby, NameOf(tPripad.ZiskalOsoba) & "!", New String() {"PriezviskoMenoTitul", "Organizacia.Nazov"}, 750)
            End If
        End If

        ' The priority enum gets the images prior0 to prior2 in enum order. EditValue is then set
        ' from the record so the current priority shows at once.
        If Not pImageComboBoxEditPriorita Is Nothing Then
            BindImageComboBoxEditEnum(pImageComboBoxEditPriorita, GetType(EnumPriorita), NameOf(tPripad.Priorita), False)
            uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(EnumPriorita), pImageComboBoxEditPriorita, {"prior0", "prior1", "prior2"}, Nothing)
            pImageComboBoxEditPriorita.EditValue = Me.EditObjectPripad.Priorita
        End If

        If Not pBCheckSledovatAkoZakazku Is Nothing Then BindXpoCheckEdit(pBCheckSledovatAkoZakazku, NameOf(tPripad.SledovatAkoZakazku))
        If Not pBCalcEditDobaSplatnosti Is Nothing Then BindXpoTextEdit(pBCalcEditDobaSplatnosti, NameOf(tPripad.DobaSplatnosti))

        'nevyhnutne vlozit
        oPomocnyObjekt = CType(EditObject, tPripad)


        ' Under this flag the equipment lookup is hidden and the Zaldera priority editor is bound
        ' to PrioritaZaldera.
        If AplikaciaData.SpolocneAppData.Zaldera Then
            pBTextEditPopis2.Name = "Kontaktná osoba"
            pBGridLookUpEditZariadenie.Visible = False
            If Not pImageComboBoxEditPrioritaZALDERA Is Nothing Then
                pImageComboBoxEditPrioritaZALDERA.SetParams(Me, NameOf(tPripad.PrioritaZaldera), GetType(ePrioritaZaldera))
            End If
        End If
        ' The closed-date layout item is shown only under the Elvetra flag.
        If Not AplikaciaData.SpolocneAppData.Elvetra Then
            If pBLayoutUzavrete IsNot Nothing Then
                pBLayoutUzavrete.ContentVisible = False
            End If
        End If


        ' Both pBDateEditDatum1 and pBEditDatum1 bind to Datum1, so a layout can use either one.
        If Not pBEditStavPriPreberani Is Nothing Then BindXpoTextEdit(pBEditStavPriPreberani, NameOf(tPripad.StavPriPreberani))
        If Not pBEditPopisZavady Is Nothing Then BindXpoTextEdit(pBEditPopisZavady, NameOf(tPripad.PopisZavady))
        If Not pBEditPopisPrac Is Nothing Then BindXpoTextEdit(pBEditPopisPrac, NameOf(tPripad.PopisPrac))
        If Not pBEditPrislusenstvo Is Nothing Then BindXpoTextEdit(pBEditPrislusenstvo, NameOf(tPripad.Prislusenstvo))
        If Not pBEditPrijatePotvrdenie Is Nothing Then BindXpoTextEdit(pBEditPrijatePotvrdenie, NameOf(tPripad.PrijatePotvrdenie))
        If Not pBEditDatumPredaja Is Nothing Then BindXpoDateEdit(pBEditDatumPredaja, NameOf(tPripad.DatumPredaja))
        If Not pBEditDatum1 Is Nothing Then BindXpoDateEdit(pBEditDatum1, NameOf(tPripad.Datum1))
        If Not pBTextEditTag1 Is Nothing Then BindXpoTextEdit(pBTextEditTag1, NameOf(tPripad.Tag1))

        ' Under AldeRix the subcategory checked combo lists every tTypPravo, sorted by Nazov
        ' ascending, and stores the chosen Oids in PodKategorieOid. Under Zaldera the category
        ' handler rebinds the same combo to the subcategories of the chosen category.
        If AplikaciaData.SpolocneAppData.AldeRix Then
            Dim kol As New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tTypPravo))
            kol.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending)})
            BindCheckedComboBox(pBCheckedComboBoxEditXpcPodKategorie, kol, tTypPravo.Fields.Nazov.PropertyName, NameOf(tPripad.Oid), NameOf(tPripad.PodKategorieOid))
        End If

        ' The person panel is built last, so it sees the organization set by the presets above.
        InitPanelOsoba(EditObjectPripad.Organizacia)
    End Sub
    ''' <summary>
    ''' Adds contract and deposit editors at run time, only under the ElneNex flag, into the layout
    ''' control passed in. Check boxes carry their own caption, so the layout item text is hidden.
    ''' </summary>
    Public Sub InitElneNex(BLayoutControl1 As bLayoutControl)
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.ElneNex Then
            Dim lay As bLayoutControlItem
            ' These editors are local objects, not fields. Each is bound to its tPripad property
            ' before its layout item is created inside the given layout control.
            Dim DatumZmlKoniec As New bDateEdit
            DatumZmlKoniec.Name = "DateEditDatumZmlKoniec"
            BindXpoDateEdit(DatumZmlKoniec, NameOf(tPripad.DatumZmlKoniec))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.DatumZmlKoniec),
                                                  DatumZmlKoniec, "LayKoniecZmluvy", "Koniec zmluvy")

            Dim PodpisanaZmluva As New bCheckEdit
            PodpisanaZmluva.Name = "CheckEditPodpisanaZmluva"
            BindXpoCheckEdit(PodpisanaZmluva, NameOf(tPripad.PodpisanaZmluva))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.PodpisanaZmluva),
                                                                           PodpisanaZmluva, "LayPodpisanaZmluva", My.Resources.Pro_EditPripadBase_PodpisanaZmluva)
            PodpisanaZmluva.Text = lay.Text
            lay.TextVisible = False

            Dim UhradenaZabezpeka As New bCheckEdit
            UhradenaZabezpeka.Name = "CheckEditUhradenaZabezpeka"
            BindXpoCheckEdit(UhradenaZabezpeka, NameOf(tPripad.UhradenaZabezpeka))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.UhradenaZabezpeka),
                                                                           UhradenaZabezpeka, "LayUhradenaZabezpeka", My.Resources.Pro_EditPripadBase_UhradenaZabezpeka)
            UhradenaZabezpeka.Text = lay.Text
            lay.TextVisible = False

            Dim VratenaZabezpeka As New bCheckEdit
            VratenaZabezpeka.Name = "CheckEditVratenaZabezpeka"
            BindXpoCheckEdit(VratenaZabezpeka, NameOf(tPripad.VratenaZabezpeka))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.VratenaZabezpeka),
                                                                           VratenaZabezpeka, "LayVratenaZabezpeka", My.Resources.Pro_EditPripadBase_VratenaZabezpeka)
            VratenaZabezpeka.Text = lay.Text
            lay.TextVisible = False

            ' The two deposit sums and the current deposit are stored in Naklady3, Naklady4 and
            ' Vynosy3, and the discount in Vynosy4.
            Dim SumaUhradenejZabezpeky As New bCalcEdit
            SumaUhradenejZabezpeky.Name = "CalcEditNaklady3"
            BindXpoTextEdit(SumaUhradenejZabezpeky, NameOf(tPripad.Naklady3))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.Naklady3),
                                                                           SumaUhradenejZabezpeky, "LaySumaUhradenejZabezpeky", My.Resources.Pro_EditPripadBase_SumaUhrZabezpeky)

            Dim SumaVratenejZabezpeky As New bCalcEdit
            SumaVratenejZabezpeky.Name = "CalcEditNaklady4"
            BindXpoTextEdit(SumaVratenejZabezpeky, NameOf(tPripad.Naklady4))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.Naklady4),
                                                                           SumaVratenejZabezpeky, "LaySumaVratenejZabezpeky", My.Resources.Pro_EditPripadBase_SumaVratZabezpeky)

            Dim AktualnaZabezpeka As New bCalcEdit
            AktualnaZabezpeka.Name = "CalcEditVynosy3"
            BindXpoTextEdit(AktualnaZabezpeka, NameOf(tPripad.Vynosy3))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.Vynosy3),
                                                                           AktualnaZabezpeka, "LayAktualnaZabezpeka", My.Resources.Pro_EditPripadBase_AktualnaZabezpeka)
            Dim Zlava As New bCalcEdit
            Zlava.Name = "CalcEditVynosy4"
            BindXpoTextEdit(Zlava, NameOf(tPripad.Vynosy4))
            lay = Fw.Win.SpolFun.CreateLayoutItem(BLayoutControl1, NameOf(tPripad.Vynosy4),
                                                                           Zlava, "LayZlava", My.Resources.Zľava)
        End If
    End Sub
    ''' <summary>
    ''' Any category change clears the chosen subcategory. Under the Zaldera flag the subcategory
    ''' checked combo is rebound to the subcategories of the new category only.
    ''' </summary>
    Private Sub pBLookUpKategoria_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpKategoria.EditValueChanged
        pBLookUpPodkategoria.EditValue = Nothing
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
            Dim ob As tKategoriaPripadu = Nothing
            pBCheckedComboBoxEditXpcPodKategorie.DataBindings.Clear()
            pBCheckedComboBoxEditXpcPodKategorie.EditValue = Nothing
            If pBCheckedComboBoxEditXpcPodKategorie IsNot Nothing Then
                If DataSpolFun.MaHodnotu(pBLookUpKategoria.EditValue) Then
                    ' The category is resolved by Oid in EditUnitOfWork, and the combo is then
                    ' bound to the tPodKategoriaPripadu rows whose Kategoria.Oid matches. An empty
                    ' category leaves the combo unbound and cleared.
                    ob = EditUnitOfWork.FindObject(Of tKategoriaPripadu)(CriteriaOperator.Parse("Oid = ?", pBLookUpKategoria.EditValue))
                    BindCheckedComboBox(pBCheckedComboBoxEditXpcPodKategorie, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPodKategoriaPripadu), CriteriaOperator.Parse("Kategoria.Oid = ? ", ob.Oid)), "Nazov", NameOf(tPripad.Oid), NameOf(tPripad.PodKategorieOid))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each organization change refilters the establishment and equipment lookups. Under the
    ''' ZenvoLor flag the organization's Priradeny user then replaces the responsible user, but only
    ''' when it is set.
    ''' </summary>
    Private Sub pBGridLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles pBGridLookUpEditOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
        If AplikaciaData.SpolocneAppData.ZenvoLor Then
            Dim org As tOrganizacia = CType(
                pBGridLookUpEditOrganizacia.EditValueObject,
                tOrganizacia)
            If Not org Is Nothing Then
                If Not org.Priradeny Is Nothing Then
                    pBLookUpZodpovedny.EditValueObject = org.Priradeny
                End If
            End If
        End If
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        ' The establishment and equipment lookups are both filtered by the organization currently
        ' in the organization lookup.
        SpolFunES.NastavFilterPodlaOrganizacie(Me.pBGridLookUpEditPrevadzka, Me.pBGridLookUpEditOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(Me.pBGridLookUpEditZariadenie, Me.pBGridLookUpEditOrganizacia)
    End Sub


    ''' <summary>
    ''' Asks LicenciaPocet to count tPripad records for this form. Both constructors call it only at
    ''' run time.
    ''' </summary>
    Private Sub InitLicense()
        If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tPripad), String.Empty, Me, "AppCrmDemo", 10) Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Substring(2) keeps the last two digits of the year. Ponuka gets the prefix "CP_", Projekt
    ''' gets "PR_", and Servis or ServisSkoleni get "SER_", each followed by those digits. The
    ''' highest existing number with that prefix comes from GetMaxFieldValueByPrefix. Other types
    ''' keep their number, and the editor is refreshed from the record in every case.
    ''' </summary>
    Private Sub NastavCisloDokladuPreZALDERA()
        Dim rok = Now.Year.ToString()
        rok = rok.Substring(2)
        ' StartsWith is a String method, so Option Compare Text does not apply to it. It compares
        ' case-sensitively with the current culture, so a number beginning "cp_" would be
        ' replaced.
        If Me.EditObjectPripad.Typ = eTypPripadu.Ponuka AndAlso Not Me.EditObjectPripad.Cislo.StartsWith("CP_") Then
            Me.EditObjectPripad.Cislo = Fw.Data.DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(tPripad.Cislo), "CP_" & rok, AplikaciaData, 4)
        ElseIf Me.EditObjectPripad.Typ = eTypPripadu.Projekt AndAlso Not Me.EditObjectPripad.Cislo.StartsWith("PR_") Then
            Me.EditObjectPripad.Cislo = Fw.Data.DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(tPripad.Cislo), "PR_" & rok, AplikaciaData, 4)
        ElseIf (Me.EditObjectPripad.Typ = eTypPripadu.Servis Or Me.EditObjectPripad.Typ = eTypPripadu.ServisSkoleni) AndAlso Not Me.EditObjectPripad.Cislo.StartsWith("SER_") Then
            Me.EditObjectPripad.Cislo = Fw.Data.DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), NameOf(tPripad.Cislo), "SER_" & rok, AplikaciaData, 4)
        End If
        Me.pBTextEditCislo.EditValue = Me.EditObjectPripad.Cislo
    End Sub

    Private Sub NastavPriorituPreZALDERA()
        ' Takes the highest PrioritaZaldera among cases by the same creator and of the same type.
        ' Example: a highest value of 7 gives 8, while 20 or more stays capped at 20. If no such
        ' case exists, Max yields no value and CInt turns it into 0, so the first case gets 1.
        Dim priorita As Integer = CInt(EditObjectPripad.Uow.Evaluate(Of tPripad)(CriteriaOperator.Parse("Max(PrioritaZaldera)"), CriteriaOperator.Parse("Vytvoril.Oid=? And Typ = ?", EditObjectPripad.Vytvoril.Oid, EditObjectPripad.Typ)))
        If priorita >= 20 Then
            EditObjectPripad.PrioritaZaldera = 20
        Else
            ' The computed Integer is written through SetMemberValue, so no cast to the
            ' ePrioritaZaldera enum is needed.
            CType(EditObjectPripad, DevExpress.Xpo.XPBaseObject).SetMemberValue(NameOf(tPripad.PrioritaZaldera), priorita + 1)
        End If
    End Sub
    ''' <summary>
    ''' Runs the Zaldera steps first, then the new-case mail, then the completed-case mail. Only
    ''' after those does it return the base class's answer, so any mails have already gone out
    ''' before MyBase.BeforeSave runs.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
            ' The form's NerobValidaciu is only ever raised to True here, never reset.
            If Me.EditObjectPripad.NerobValidaciu Then
                NerobValidaciu = True
            End If
            If Not DataSpolFun.MaHodnotu(Me.pBTextEditCislo.EditValue) Then
            End If
            ' A priority is assigned only while it is still _0 and a creator is known, because the
            ' maximum is looked up per creator and type.
            If EditObjectPripad.PrioritaZaldera = ePrioritaZaldera._0 Then
                If Me.EditObjectPripad.Vytvoril IsNot Nothing Then
                    NastavPriorituPreZALDERA()
                End If
            End If
        End If

        ' A new-case mail is considered when the user setting is on and the record is new, or
        ' CiNedoslokZmene reports a changed deadline or responsible user. Extra responsible users
        ' and watchers go into adr as copies.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmPripadyInfoMailNovy Then
            If (Me.EditObjectPripad.NovyZaznam Or CiNedoslokZmene()) Then ' (vytvoreny bud novy alebo sa nezhodoval zadavatel a zodp. a zmenil sa zodp.) Then
                Dim adr() As String = Nothing
                Dim NejeWinUzivatel As Boolean = False
                Dim cnwu As Integer = 0
                Fw.Data.DataSpolFun.PridajAdresatov(Me.EditObjectPripad.DalsiZodpovedni, adr, NejeWinUzivatel, cnwu, Me.EditUnitOfWork)
                Fw.Data.DataSpolFun.PridajAdresatov(Me.EditObjectPripad.SledujuOid, adr, NejeWinUzivatel, cnwu, Me.EditUnitOfWork)
                ' If creator and responsible do not match, the mail goes to the responsible user,
                ' or a warning is shown and nothing is sent when that user has no address. If they
                ' match, a mail with an empty recipient goes out only when PridajAdresatov set
                ' NejeWinUzivatel.
                If Not ZhodaZadavatelZodpovedny() Then
                    If Me.EditObjectPripad.Zodpovedny IsNot Nothing Then
                        If Not String.IsNullOrEmpty(Me.EditObjectPripad.Zodpovedny.Mail) Then
                            PosliMail(Me.EditObjectPripad.Zodpovedny.Mail, adr, True)
                        Else
                            Info.Vystraha(String.Format(MLString.ml_string(2249, "Nie je definovaný e-mail pre používateľa ""{0}""."), Me.EditObjectPripad.Zodpovedny.LoginMeno), MLString.ml_string(6498, "E-mail o novom prípade nebude odoslaný."))
                        End If
                    End If
                Else
                    If NejeWinUzivatel Then
                        PosliMail(String.Empty, adr, True)
                    End If
                End If
            End If

        End If

        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmPripadyInfoMailDokonceny Then
            If Me.EditObjectPripad.Dokoncene Then  'oznam mailom sa posiela iba ak je vceobd nastavene Dokoncene
                ' The mail goes only on the change to done. An old value of False, or Nothing
                ' (CBool gives False), with a current True sends it, while an old True does not.
                ' It also needs pending objects in the unit of work and a creator, and it goes to
                ' the creator without copies.
                If Not CBool(Me.EditObjectPripad.GetOldValue(NameOf(tPripad.Dokoncene))) Then
                    If Not ZhodaZadavatelZodpovedny() Then
                        If EditUnitOfWork.GetObjectsToSave.Count > 0 Then
                            If Me.EditObjectPripad.Vytvoril IsNot Nothing Then
                                If Not String.IsNullOrEmpty(Me.EditObjectPripad.Vytvoril.Mail) Then
                                    PosliMail(Me.EditObjectPripad.Vytvoril.Mail, Nothing, False)
                                Else
                                    Info.Vystraha(String.Format(MLString.ml_string(2249, "Nie je definovaný e-mail pre používateľa ""{0}""."), Me.EditObjectPripad.Vytvoril.LoginMeno), MLString.ml_string(6499, "E-mail o dokončenom prípade nebude odoslaný."))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return MyBase.BeforeSave(TypSave)
    End Function

    ''' <summary>
    ''' The subject is formatted from a resource with Popis and " - " plus the organization name, or
    ''' with nothing when there is no organization. The body is merged from the template for a new
    ''' or a completed case, and the file from UrobSosSubor is attached.
    ''' </summary>
    Private Sub PosliMail(komu As String, komuKopia() As String, novy As Boolean)
        Dim org As String
        If Me.EditObjectPripad.Organizacia IsNot Nothing Then
            org = " - " & Me.EditObjectPripad.Organizacia.Nazov
        Else
            org = String.Empty
        End If
        Dim pred, t As String
        If novy Then
            pred = String.Format(My.Resources.Pro_EditPripadBase_NovyPripad01, Me.EditObjectPripad.Popis, org)
            t = MailyMerge.Jeden(AplikaciaData, EditCollection, "MailyMerge_NovyPripad.rtf")
        Else
            pred = String.Format(My.Resources.Pro_EditPripadBase_DokoncenyPripad01, Me.EditObjectPripad.Popis, org)
            t = MailyMerge.Jeden(AplikaciaData, EditCollection, "MailyMerge_DokoncenyPripad.rtf")
        End If

        Dim f As System.IO.FileInfo = Fw.Data.DataSpolFun.UrobSosSubor(EditObject)
        ' A missing copy list becomes a one-element array holding an empty string before it is
        ' passed on.
        If komuKopia Is Nothing Then
            komuKopia = {""}
        End If
        MailyEcoSun.Posli(komu, komuKopia, "", pred, t,
              Fw.Base.eMailyFormatTela.Rtf, Fw.Base.eMailySposobOdoslania.MailAutomaticky, {f})

    End Sub
    ''' <summary>
    ''' Returns True when the creator equals the responsible user. It also returns True when the
    ''' current user is the responsible user and DalsiZodpovedni is empty. For example, a creator A
    ''' with responsible B gives False unless the current user is B and there are no extra
    ''' responsible users.
    ''' </summary>
    Private Function ZhodaZadavatelZodpovedny() As Boolean
        Dim r1 As Boolean = False
        If Me.EditObjectPripad.Vytvoril IsNot Nothing And Me.EditObjectPripad.Zodpovedny IsNot Nothing Then
            If Me.EditObjectPripad.Vytvoril.Equals(Me.EditObjectPripad.Zodpovedny) Then
                r1 = True
            End If
        End If
        If Me.EditObjectPripad.Zodpovedny IsNot Nothing Then
            If AplikaciaData.AktualnyUzivatel.Oid = Me.EditObjectPripad.Zodpovedny.Oid And Me.EditObjectPripad.DalsiZodpovedni.IsEmpty() Then
                r1 = True
            End If
        End If
        Return r1
    End Function

    ''' <summary>
    ''' Always False for new records, because BeforeSave handles those through NovyZaznam. A Termin
    ''' equal to Nothing, the default Date, skips every check, so a changed responsible user is then
    ''' not reported either.
    ''' </summary>
    Private Function CiNedoslokZmene() As Boolean
        Dim r As Boolean = False
        If Not Me.EditObjectPripad.NovyZaznam Then
            If Me.EditObjectPripad.Termin <> Nothing Then
                ' Termin is compared with the boxed old value, so any change of date or time
                ' returns True.
                If Not Me.EditObjectPripad.Termin.Equals(Me.EditObjectPripad.GetOldValue(NameOf(tPripad.Termin))) Then
                    r = True
                End If
                ' A responsible user who was previously empty counts as a change, just like a
                ' different user does.
                If Me.EditObjectPripad.Zodpovedny IsNot Nothing Then
                    Dim sz As tUzivatel = Me.EditObjectPripad.GetOldValue(NameOf(tPripad.Zodpovedny))
                    If sz IsNot Nothing Then
                        If Not sz.Equals(Me.EditObjectPripad.Zodpovedny) Then
                            r = True
                        End If
                    Else
                        r = True
                    End If
                End If
            End If
        End If
        Return r
    End Function

    ''' <summary>
    ''' These lookups depend on EditObjectPripad.Typ, so they are bound at Load, after
    ''' InitBaseControls may have set Typ from the form parameters.
    ''' </summary>
    Private Sub EditDoklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ob As tKategoriaPripadu = Nothing
        If Not Systemove.IsDesignMode Then
            If (pBLookUpStavUctovny IsNot Nothing) Then BindXpoLookupView(pBLookUpStavUctovny, NameOf(tStavUctovny.Nazov), GetView(Of tStavUctovny)(), NameOf(tPripad.StavUctovny) & "!", {NameOf(tStavUctovny.Nazov)})

            If pBLookUpStav IsNot Nothing Then
                ' Offers the states whose Typ equals the case type or -1.
                BindXpoLookupView(pBLookUpStav, tStavPripadu.Fields.Stav.PropertyName, GetView(Of tStavPripadu)(CriteriaOperator.Parse("Typ=? Or Typ=-1", Me.EditObjectPripad.Typ), Nothing), NameOf(tPripad.Stav) & "!", {tStavPripadu.Fields.Stav.PropertyName})
                If EditMod = EditMod.NovyZaznam Or EditMod = EditMod.Duplikovat Then
                    ' Under Elvetra, new and duplicated cases start in the "Prijaté" state,
                    ' matched in either letter case. If no such state exists, the state is left as
                    ' it is.
                    If AplikaciaData.SpolocneAppData.Elvetra Then
                        Dim st = EditUnitOfWork.FindObject(Of tStavPripadu)(CriteriaOperator.Parse("Stav=? or Stav=?", "Prijaté", "prijaté"))
                        If st IsNot Nothing Then
                            Me.EditObjectPripad.Stav = st
                            pBLookUpStav.EditValueObject = st
                        End If
                    End If
                Else
                    ' For existing cases under AldeRix, users without the NosiceStavPripadu
                    ' permission cannot change the state.
                    If AplikaciaData.SpolocneAppData.AldeRix Then
                        If AplikaciaData.AktualnyUzivatel.Pristup("NosiceStavPripadu") = ePristup.Nepovolene Then
                            pBLookUpStav.Enabled = False
                        End If
                    End If
                End If
            End If

            ' pBLookUpStav2 writes the same StavUctovny property as pBLookUpStavUctovny.
            If (pBLookUpStav2 IsNot Nothing) Then BindXpoLookupView(pBLookUpStav2, NameOf(tStavUctovny.Nazov), GetView(Of tStavUctovny)(), NameOf(tPripad.StavUctovny) & "!", {NameOf(tStavUctovny.Nazov)})

            If (pBLookUpKategoria IsNot Nothing) Then NastavBindingKategoriePripadu(Me.EditObjectPripad.Typ)
            If (pBLookUpKategoria2 IsNot Nothing) Then BindXpoLookupView(pBLookUpKategoria2, tKategoriaPripadu2.Fields.Nazov.PropertyName, GetView(Of tKategoriaPripadu2)(CriteriaOperator.Parse("Typ=?", Me.EditObjectPripad.Typ), Nothing), NameOf(tPripad.Kategoria2) & "!", {tKategoriaPripadu2.Fields.Nazov.PropertyName})
            If (pBLookUpHS IsNot Nothing) Then BindXpoLookupView(pBLookUpHS, tHS.Fields.Cislo.PropertyName, GetView(Of tHS)(), NameOf(tPripad.HS) & "!", {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName})

            ' CascadingOwner ties this lookup to the category editor, so only subcategories of the
            ' selected Kategoria are offered.
            If (pBLookUpPodkategoria IsNot Nothing) Then
                BindXpoLookupView(pBLookUpPodkategoria, NameOf(tPodKategoriaPripadu.Nazov), GetView(Of tPodKategoriaPripadu)(), NameOf(tPripad.PodKategoria) & "!", {NameOf(tPodKategoriaPripadu.Nazov), "$" & NameOf(tPripad.Kategoria)})
                pBLookUpPodkategoria.CascadingOwner = pBLookUpKategoria
                pBLookUpPodkategoria.Properties.CascadingMember = NameOf(tPripad.Kategoria)
            End If

            If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                ' Under the Zaldera flag a number is generated only when the number field is
                ' empty.
                If Not DataSpolFun.MaHodnotu(Me.pBTextEditCislo.EditValue) Then NastavCisloDokladuPreZALDERA()
            Else
                ' Outside Zaldera a non-zero CisloKopie is appended to an existing number. For
                ' example, "P-10" with CisloKopie 2 becomes "P-102". An empty number is left
                ' alone.
                If Not CisloKopie = 0 Then
                    If Me.EditObjectPripad.Cislo IsNot Nothing Then
                        Dim cc As String = DirectCast(pBTextEditCislo.EditValue, String)
                        Me.EditObjectPripad.Cislo &= CisloKopie.ToString
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the category lookup to the categories of the given case type. Being Friend, it can
    ''' be called from elsewhere in the assembly when the type changes.
    ''' </summary>
    Friend Sub NastavBindingKategoriePripadu(typ As eTypPripadu)
        BindXpoLookupView(pBLookUpKategoria, tKategoriaPripadu.Fields.Nazov.PropertyName, GetView(Of tKategoriaPripadu)(CriteriaOperator.Parse("Typ=?", typ), Nothing), NameOf(tPripad.Kategoria) & "!", {tKategoriaPripadu.Fields.Nazov.PropertyName})
    End Sub

    Private Sub EditDoklad_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not Systemove.IsDesignMode Then
        End If
    End Sub

    Private Sub BarButtonSablona_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonSablona.ItemClick
        AplikujSablonu()

    End Sub
    ''' <summary>
    ''' ZobrazVyberPredpisu fills predpis with the chosen template, or leaves it Nothing when
    ''' nothing is chosen. Existing tasks are deleted only when the user answers Yes. Either way,
    ''' the template is applied after it has been fetched into EditUnitOfWork.
    ''' </summary>
    Private Sub AplikujSablonu()
        Dim predpis As tPredpisPripad = Nothing
        GridPredpisPripad.ZobrazVyberPredpisu(Me.AplikaciaWin, predpis, True)
        If Not predpis Is Nothing Then
            If Me.EditObjectPripad.Ulohy.Count > 0 Then
                If Info.Yn(My.Resources.Prípad_už_obsahuje_úlohy_zruši) Then
                    Me.EditUnitOfWork.Delete(Me.EditObjectPripad.Ulohy)
                End If
            End If
            predpis = EditUnitOfWork.GetObjectByOid(predpis)
            Me.EditObjectPripad.AplikujSablonu(predpis, Me.EditObjectPripad.NovyZaznam)
        End If
    End Sub
    ''' <summary>
    ''' The balance is recalculated by the record itself. The form only triggers it.
    ''' </summary>
    Private Sub BarButtonItemBilancia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBilancia.ItemClick
        Me.EditObjectPripad.NapocitajBilanciu()
    End Sub

    ''' <summary>
    ''' The edit value is refreshed on each change, so the checked items and the stored value stay
    ''' aligned.
    ''' </summary>
    Private Sub pBCheckedComboBoxEditXpcPodKategorie_EditValueChanged(sender As Object, e As EventArgs) Handles pBCheckedComboBoxEditXpcPodKategorie.EditValueChanged
        pBCheckedComboBoxEditXpcPodKategorie.RefreshEditValue()
    End Sub

    ''' <summary>
    ''' The test uses reference identity. A value that is already the case's organization leaves the
    ''' person panel as it is, and any other value rebuilds the panel for that organization or for
    ''' Nothing.
    ''' </summary>
    Private Sub BGridLookUpEditOrganizacia_EditValueObjectChanged(sender As bSearchLookUpEditBase, value As XPObjectObneDor) Handles pBGridLookUpEditOrganizacia.EditValueObjectChanged
        If value Is EditObjectPripad.Organizacia Then
            Exit Sub
        End If
        InitPanelOsoba(CType(value, tOrganizacia))

    End Sub

    ''' <summary>
    ''' Without an organization, the panel lists persons attached to neither an organization nor an
    ''' establishment. Otherwise it lists the organization's Osoby. Either way,
    ''' PouzitDatasourceDoVyberu is turned off afterwards.
    ''' </summary>
    Private Sub InitPanelOsoba(organizacia As tOrganizacia)
        If pUPanelOsoba Is Nothing Then Exit Sub
        If organizacia Is Nothing Then
            Dim kol As New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tOsoba), CriteriaOperator.Parse("isnull(Organizacia) and isnull(Prevadzka)"))
            pUPanelOsoba.InitProperties(Me, kol, NameOf(tPripad.Osoba), Nothing)
        Else
            pUPanelOsoba.InitProperties(Me, organizacia.Osoby, NameOf(tPripad.Osoba), Nothing)
        End If
        pUPanelOsoba.lkpOsoba.PouzitDatasourceDoVyberu = False
    End Sub

    Public Sub ShowRecurrenceForm()


        ' A temporary scheduler, disposed by Using, supplies the storage, appointment and
        ' controller that the standard recurrence dialog needs.
        Using scheduler As New SchedulerControl
            scheduler.Storage = New bSchedulerStorageUloha(AplikaciaData)

            Dim apt As Appointment = scheduler.DataStorage.CreateAppointment(AppointmentType.Normal)

            Dim ctrl As New AppointmentFormController(scheduler, apt)
            Dim aptTemp As Appointment = ctrl.PrepareToRecurrenceEdit()
            ' Without a stored rule, the start is the next full hour and the recurrence starts on
            ' the Termin day. For example, 14:35 and also 14:00 both give 15:00. Otherwise the
            ' rule is restored from the stored XML.
            If String.IsNullOrEmpty(EditObjectPripad.Opakovanie) Then

                aptTemp.BeginUpdate()
                aptTemp.Start = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, 0, 0).AddHours(1)
                aptTemp.RecurrenceInfo.Start = New Date(EditObjectPripad.Termin.Year, EditObjectPripad.Termin.Month, EditObjectPripad.Termin.Day)
                aptTemp.EndUpdate()
            Else
                aptTemp.BeginUpdate()
                aptTemp.RecurrenceInfo.FromXml(EditObjectPripad.Opakovanie)
                aptTemp.EndUpdate()
            End If

            Dim frm_rec As New AppointmentRecurrenceForm(aptTemp, scheduler.OptionsView.FirstDayOfWeek, CType(ctrl, AppointmentFormControllerBase))
            frm_rec.LookAndFeel.ParentLookAndFeel = MyBase.LookAndFeel.ParentLookAndFeel
            Dim result As DialogResult = frm_rec.ShowDialog(Me)
            frm_rec.Dispose()

            ' Abort removes the recurrence and clears Opakovanie, and OK stores the edited rule as
            ' XML. Any other result leaves Opakovanie unchanged.
            If result = DialogResult.Abort Then
                ctrl.RemoveRecurrence()
                EditObjectPripad.Opakovanie = Nothing
            ElseIf result = DialogResult.OK Then
                ctrl.ApplyRecurrence(aptTemp)
                EditObjectPripad.Opakovanie = aptTemp.RecurrenceInfo.ToXml

                Dim aptCalculator As OccurrenceCalculator = OccurrenceCalculator.CreateInstance(aptTemp.RecurrenceInfo)

                Dim start As Date = aptCalculator.FindNextOccurrenceTimeAfter(Date.Now, apt)
            End If

        End Using
    End Sub
    Private Sub BarButtonItemPrvotnaUloha_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrvotnaUloha.ItemClick
        UrobPrvotnuUlohu()
    End Sub

    Private Sub EditPripadBase_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+U creates the first task only when neither Alt nor Shift is held.
        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.U
                    UrobPrvotnuUlohu()
                Case Else
            End Select
        End If
    End Sub
    ''' <summary>
    ''' OvalidujRozpisaneVeci runs before any case value is read. The task copies the description
    ''' and deadline, takes the creator as Zadal, and shares the responsible user.
    ''' </summary>
    Private Sub UrobPrvotnuUlohu()
        OvalidujRozpisaneVeci()
        Dim ulo As New tUloha(EditUnitOfWork)
        ulo.Zadanie = Me.EditObjectPripad.Popis
        ulo.Termin = Me.EditObjectPripad.Termin
        ulo.Zadal = Me.EditObjectPripad.Vytvoril
        ulo.Zodpovedny = Me.EditObjectPripad.Zodpovedny
        ' Under ObneDorDat a project task gets the first activity type whose trimmed, lower-cased
        ' name is "vývoj", or Nothing if none matches. Every task under this flag also takes
        ' NakladyPlan as its planned duration and Tag1 as its tag.
        If AplikaciaData.SpolocneAppData.ObneDorDat Then
            If EditObjectPripad.Typ = eTypPripadu.Projekt Then
                ulo.PlanAktivita = (From a In EditUnitOfWork.Query(Of tTypAktivity)() Where a.Nazov.Trim.ToLower = "vývoj").FirstOrDefault
            End If
            ulo.TrvaniePlan = Me.EditObjectPripad.NakladyPlan
            ulo.Tag = Me.EditObjectPripad.Tag1
        End If

        ' The task joins the case's Ulohy before its form opens. It is then edited as a new record
        ' whose parent is this case, in a dialog owned by this form.
        Me.EditObjectPripad.Ulohy.Add(ulo)
        Dim edp As New EditDetailParametre
        edp.AplikaciaWin = Me.AplikaciaWin
        edp.EditMod = EditMod.NovyZaznam
        edp.EditObject = ulo
        edp.EditObjectType = GetType(tUloha)
        edp.ParentObject = Me.EditObjectPripad
        Dim frmu As EditUlohaBase = SpolFunES.DajUlohaEditForm(edp)
        frmu.ShowDialogSun(Me)
    End Sub
End Class
