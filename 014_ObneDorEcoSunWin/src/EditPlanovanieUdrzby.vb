' Provides a detail edit form for the tUloha held in EditObject and exposed as PlanovanaUdrzba.
' The parameterised constructor binds every editor to its members through InitValues; Load then
' sets the labels and filters the activity types. Ticking the completed box enables the execution
' fields, and AfterSave compares that box with the snapshot taken at binding time to decide
' whether the device's maintenance planning is updated and which grid is refreshed. Option Compare
' Text makes string comparisons in this file case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditPlanovanieUdrzby
    Inherits _frmEditDetail
    Public ReadOnly Property PlanovanaUdrzba As tUloha
        Get
            Return Me.EditObject
        End Get
    End Property
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' InitializeComponent and all binding run only at runtime, so this constructor needs a
        ' live EditDetailParametre and EditUnitOfWork.
        If Not MyBase.DesignMode Then
            InitializeComponent()
            InitValues()
        End If
    End Sub
    ''' <summary>
    ''' Snapshot of Dokoncene taken right after binding; AfterSave compares against it to detect a
    ''' change in completion state.
    ''' </summary>
    Private dokoncenyPlan As Boolean
    ''' <summary>
    ''' Set by the caller before the form loads; Load then ticks the completed box once and clears
    ''' the flag, so it is consumed on first load.
    ''' </summary>
    Public Dokoncit As Boolean = False
    Private Sub EditPlanovanieUdrzby_Load(sender As Object, e As EventArgs) Handles Me.Load
        If (Not MyBase.DesignMode()) Then
            SetLayoutLabels()
        End If
        NastavTypAktivity()
        If Dokoncit Then
            BCheckEditDokoncene.Checked = True
            Dokoncit = False
        End If
    End Sub
    Private Sub InitValues()
        If (ParentObject IsNot Nothing) Then
            If (TypeOf ParentObject Is tZariadenie) Then
                ' XPO requires a reference to belong to the same session, so a parent from another
                ' session is first reloaded into EditUnitOfWork by its Oid.
                If ParentObject.Session Is PlanovanaUdrzba.Session Then
                    PlanovanaUdrzba.Zariadenie = ParentObject
                Else
                    PlanovanaUdrzba.Zariadenie = EditUnitOfWork.GetObjectByOid(Of tZariadenie)(ParentObject)
                End If
            End If
        End If

        ' Only devices with SledovatUdrzbu set are offered, showing EvidencneCislo and Nazov.
        BindSearchLookUpEditLinq(BSearchLookUpEditZariadenie, NameOf(tZariadenie.Nazov), (From z In GetQuery(Of tZariadenie)() Where z.SledovatUdrzbu = True), OdkryZading(Function(x) x.Zariadenie), New String() {NameOf(tZariadenie.EvidencneCislo), NameOf(tZariadenie.Nazov)}, 700)
        If EditMod = EditMod.New_ AndAlso ParentObject IsNot Nothing Then
            BSearchLookUpEditZariadenie.EditValueObject = CType(ParentObject, tZariadenie)
        End If
        ' A form opened from a device keeps that device fixed; only a parentless form lets the
        ' user pick one.
        BSearchLookUpEditZariadenie.Enabled = (ParentObject Is Nothing)

        BindXpoGridLookup(BGridLookUpEditPlanZadanie, NameOf(tTypUdrzby.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tTypUdrzby)), OdkryZading(Function(x) x.PlanAktivita), New String() {NameOf(tTypUdrzby.Nazov)})
        BindXpoTextEdit(BTextEditZadanie, OdkryZading.GetMember(Of String)(Function(x) x.Zadanie))
        BindXpoTextEdit(BMemoEditPopisPlanu, OdkryZading.GetMember(Of String)(Function(x) x.PopisUlohy))
        BindXpoTextEdit(BTextEditH1, OdkryZading.GetMember(Of String)(Function(x) x.Hodnota1))
        BindXpoTextEdit(BTextEditTag, OdkryZading.GetMember(Of String)(Function(x) x.Tag))

        BindXpoDateEdit(BDateEditTermin, OdkryZading.GetMember(Of Date)(Function(x) x.Termin))
        BindXpoTextEdit(BCalcEditPT, OdkryZading.GetMember(Of Double)(Function(x) x.PlanovanyCasUdrzby))
        ' The same criteria from the global CmmsZodpovedni setting limits the responsible,
        ' performer and additional-performer lists.
        Dim CritZodpoved As DevExpress.Data.Filtering.CriteriaOperator = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CmmsZodpovedni)
        BindXpoLookupView(BLookUpEditXnoZodpovedny, NameOf(tUzivatel.LoginMeno), XpViewPlatniUzivatelia(CritZodpoved), OdkryZading(Function(x) x.Zodpovedny), New String() {NameOf(tUzivatel.LoginMeno)})

        BindXpoCheckEdit(BCheckEditDokoncene, OdkryZading.GetMember(Of Boolean)(Function(x) x.Dokoncene))
        BindXpoCheckEdit(BCheckEditNesplnenePrekazka, OdkryZading.GetMember(Of Boolean)(Function(x) x.NesplneneKvoliPrekazke))
        BindXpoTextEdit(BMemoEditPopisUdrzby, OdkryZading.GetMember(Of String)(Function(x) x.PopisAktivity))
        BindXpoDateEdit(BDateEditDatum, OdkryZading.GetMember(Of Date)(Function(x) x.Datum))
        BindXpoTextEdit(BCalcEditST, OdkryZading.GetMember(Of Double)(Function(x) x.SkutocnyCasUdrzby))
        BindXpoLookupView(BLookUpEditXnoVykonal, NameOf(tUzivatel.LoginMeno), XpViewPlatniUzivatelia(CritZodpoved), OdkryZading(Function(x) x.Vykonal), New String() {NameOf(tUzivatel.LoginMeno)})
        Dim pcColDalsiVykonali As XPCollectionSun = DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork)
        pcColDalsiVykonali.Criteria = CritZodpoved
        BindCheckedComboBox(BCheckedComboBoxDalsiVykon, pcColDalsiVykonali, NameOf(tUzivatelBase.LoginMeno), NameOf(tUzivatelBase.Oid), OdkryZading(Function(x) x.DalsiVykonali))
        ' Execution fields start enabled only when the record is already completed.
        PovolitZabolokovatPrvky(BCheckEditDokoncene.Checked)
        dokoncenyPlan = BCheckEditDokoncene.Checked

        ' New records start as calendar, non-periodic CMMS tasks of type Plánovaná, with the
        ' responsible person taken from the chosen device.
        If (EditMod = EditMod.New_) Then
            PlanovanaUdrzba.Cmms = True
            PlanovanaUdrzba.TypUdrzby = eTypUdrzby.Plánovaná
            PlanovanaUdrzba.CmmsPeriodicka = False
            PlanovanaUdrzba.Kalendar = True
            NastavZodpovedneho()
        End If

        ' Editing modes offer only organizations not marked Neplatny; other modes query every
        ' organization, so a stored value marked Neplatny can still be shown.
        If EditMod = EditMod.New_ Or EditMod = EditMod.Update Then
            Dim dataOrg = (From z In GetQuery(Of tOrganizacia)() Where z.Neplatny = False)
            BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, NameOf(tOrganizacia.Nazov), dataOrg, OdkryZading(Function(x) x.Organizacia), SpolFunES.GetStlpceOrganizacia(AplikaciaData),, 0)
        Else
            BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, NameOf(tOrganizacia.Nazov), GetQuery(Of tOrganizacia)(), OdkryZading(Function(x) x.Organizacia), SpolFunES.GetStlpceOrganizacia(AplikaciaData),, 0)
        End If

        BindXpoLookup(BLookUpEditStav, NameOf(tStavUlohy.Stav), New XPCollectionSun(EditUnitOfWork, GetType(tStavUlohy)), OdkryZading(Function(x) x.Stav), New String() {NameOf(tStavUlohy.Stav)})
        BindXpoLookupView(BLookUpKat1, NameOf(tKategoriaAktivity.Nazov), GetView(Of tKategoriaAktivity)(), OdkryZading(Function(x) x.Kategoria1), New String() {NameOf(tKategoriaAktivity.Nazov)})
        PlanovanaUdrzba.UpravaZEditFormu = True
    End Sub
    ''' <summary>
    ''' Must run after binding, since the label text depends on CmmsPeriodicka of the bound object.
    ''' </summary>
    Private Sub SetLayoutLabels()
        If PlanovanaUdrzba.CmmsPeriodicka Then
            SimpleLabelItemUdrzba.Text = "Periodická údržba"
            BCheckEditDokoncene.Text = "Vykonanie naplánovanej údržby"
        Else
            SimpleLabelItemUdrzba.Text = "Jednorázová údržba"
            BCheckEditDokoncene.Text = "Vykonanie jednorázovej údržby"
        End If
    End Sub
    ''' <summary>
    ''' Also fires when Load ticks the box because of Dokoncit, so the copy in
    ''' PovolitZabolokovatPrvky happens then too.
    ''' </summary>
    Private Sub BCheckEditDokoncene_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDokoncene.CheckedChanged
        PovolitZabolokovatPrvky(BCheckEditDokoncene.Checked)
        If (BCheckEditDokoncene.Checked) Then
            BMemoEditPopisUdrzby.Select()
        End If
    End Sub
    Private Sub PovolitZabolokovatPrvky(lPovolit As Boolean)
        BMemoEditPopisUdrzby.Enabled = lPovolit
        BDateEditDatum.Enabled = lPovolit
        BCalcEditST.Enabled = lPovolit
        BLookUpEditXnoVykonal.Enabled = lPovolit
        BCheckedComboBoxDalsiVykon.Enabled = lPovolit
        ' Enabling copies planned time into actual time, replacing anything typed earlier; for
        ' example a planned 2.5 becomes an actual 2.5 when the box is ticked.
        If lPovolit Then
            BCalcEditST.EditValue = BCalcEditPT.EditValue
        End If
    End Sub
    Private Sub EditPlanovanieUdrzby_AfterSave() Handles Me.AfterSave
        ' Work happens only when completion changed during this edit; for example, opened
        ' unchecked, ticked and saved gives False <> True, so planning is updated and the grid
        ' refreshed.
        If dokoncenyPlan <> BCheckEditDokoncene.Checked Then
            If PlanovanaUdrzba.Datum <> Nothing Then 'Plánovaná úloha môže byť čistá poznámka
                PlanovanaUdrzba.Zariadenie.UpravPlanovanieUdrzby(PlanovanaUdrzba, True)
            End If
            ' In list-detail-list mode the list to refresh belongs to the panel above the direct
            ' parent.
            If ParentPanel.Rezim = ePanelRezim.JeListDetailList Then
                Dim nadradenyPanel As uPanelGrid = ParentPanel?.ParentPanel
                nadradenyPanel.RefreshGrid()
            Else
                ParentPanel.RefreshGrid()
            End If
        End If
    End Sub

    Private Sub BSearchLookUpEditZariadenie_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditZariadenie.EditValueChanged
        ' The Loaded guard keeps binding during InitValues from triggering this; new records call
        ' NastavZodpovedneho explicitly instead.
        If Loaded Then
            NastavZodpovedneho()
        End If
    End Sub
    Private Sub NastavZodpovedneho()
        Dim zariad = TryCast(BSearchLookUpEditZariadenie.EditValueObject, tZariadenie)
        If (zariad IsNot Nothing) Then
            ' With Zaldera set, an existing responsible person is replaced only after Info.Yn
            ' returns True; otherwise the device's TechnikCmms always overwrites it.
            If AplikaciaData.SpolocneAppData.Zaldera Then
                If Loaded OrElse EditMod = EditMod.New_ Then
                    ' "[Žiadny]" stands in for a missing login on either side, so when both are
                    ' empty the strings match and no question is asked.
                    Dim nazovZTech As String = If(CType(zariad, tZariadenie).TechnikCmms?.LoginMeno, "[Žiadny]")
                    Dim nazovNaUl As String = If(TryCast(BLookUpEditXnoZodpovedny.EditValueObject, tUzivatel)?.LoginMeno, "[Žiadny]")
                    ' Comparison is case-insensitive under Option Compare Text, so logins "ABC"
                    ' and "abc" count as equal and skip the question.
                    If nazovZTech <> nazovNaUl Then
                        If Info.Yn(String.Format("Použiť zodpovedného ({0}) zo zariadenia na úlohu (na úlohe je {1})?", nazovZTech, nazovNaUl)) Then
                            BLookUpEditXnoZodpovedny.EditValueObject = CType(zariad, tZariadenie).TechnikCmms
                        End If
                    End If
                End If
            Else
                BLookUpEditXnoZodpovedny.EditValueObject = CType(zariad, tZariadenie).TechnikCmms
            End If
            CType(BSearchLookUpEditZariadenie.Properties.DataSource, LinqInstantFeedbackSourceSun).QueryHelper.GetQuery()

            NastavTypAktivity()
        End If
    End Sub

    ''' <summary>
    ''' Activity types are restricted to those tied to the task's device plus those tied to none;
    ''' with no device, only unattached types remain.
    ''' </summary>
    Private Sub NastavTypAktivity()
        If Me.PlanovanaUdrzba.Zariadenie IsNot Nothing Then
            DirectCast(BGridLookUpEditPlanZadanie.Properties.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("Zariadenie.Oid = ? or isnull(Zariadenie)", Me.PlanovanaUdrzba.Zariadenie.Oid)
        Else
            DirectCast(BGridLookUpEditPlanZadanie.Properties.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("isnull(Zariadenie)")
        End If
    End Sub
    Private Sub BGridLookUpEditPlanZadanie_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditPlanZadanie.EditValueChanged
        Dim ha = BGridLookUpEditPlanZadanie.EditValue
    End Sub

    Private Sub EditPlanovanieUdrzby_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' For a record whose Uloha is False, the plan description, deadline, planned time and
        ' LayoutControlItem1 contents are hidden once the form is shown.
        If Not Me.PlanovanaUdrzba.Uloha Then ' Údržba nie je Úlohou, je to Aktivita
            LayoutControlItemPopisPlan.ContentVisible = False
            LayoutControlItemTermin.ContentVisible = False
            LayoutControlItemPC.ContentVisible = False
            LayoutControlItem1.ContentVisible = False
        End If
    End Sub
End Class
