' Edits one tVtzPoziarnyUzaver record by binding its fields, lookups and child collections to the
' form's controls. The parameterised constructor calls InitProperties, which tags the record with
' EnumDruhVTZ.Uzavery, binds every editor and then calls SetGridPanels to attach the child grids.
' On Load, and again from BarKlikNovy, NovyZaznam fills defaults, but only in the NULS edit mode:
' a group, the organization and location taken from a parent tUmiestnenie, and one inspection
' definition per catalog entry. The group lookup, the measurement-kind lookup and the default
' definitions are all filtered by the same Uzavery value.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnyUzaver
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Casts EditObject with CType, so it returns Nothing when EditObject is Nothing and throws
    ''' InvalidCastException when EditObject holds another type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As tVtzPoziarnyUzaver
        Get
            Return CType(EditObject, tVtzPoziarnyUzaver)
        End Get
    End Property
    ''' <summary>
    ''' Only builds the designer controls. Nothing is bound here and oPomocnyObjekt is left unset.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' In design mode binding is skipped and the controls stay unbound.
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
        ' Runs after InitProperties, so this overwrites the EnumDruhVTZ.Uzavery value that
        ' InitProperties stored in oPomocnyObjekt. After construction it holds the edited object.
        oPomocnyObjekt = CType(EditObject, tVtzPoziarnyUzaver)
    End Sub

    Private Sub InitProperties()


        ' The kind is set on the record before any binding. It uses the same value as the DruhVtz
        ' filters on the group and measurement-kind lookups and in NovyZaznam.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Uzavery
        oPomocnyObjekt = EnumDruhVTZ.Uzavery

        ' The evidence-number editor is initialised with the unit of work, the record type and the
        ' property name before it is bound on the next lines.
        BTextEditEvidCislo.Init(EditUnitOfWork, GetType(tVtzPoziarnyUzaver), tVtzPoziarnyUzaver.Fields.EvidencneCislo.PropertyName)

        BindXpoTextEdit(BTextEditEvidCislo, "EvidencneCislo")
        BindXpoTextEdit(BTextEditVyrobneCislo, "SerioveCislo")
        BindXpoTextEdit(BTextUmiestnenie2, "UmiestnenieText")
        BindXpoTextEdit(BTextPoznamkaZariadenia, "PoznamkaZariadenia")
        BindXpoTextEdit(BDateEditDatumZaradenia, "DatumZaradenia")
        BindXpoTextEdit(BDateEditDatumVyroby, "DatumVyroby")


        BindXpoTextEdit(BTextEditPoschodie, "Poschodie")
        BindXpoTextEdit(BTextEditKancelariaZ, "Kancelaria")
        BindXpoTextEdit(BTextEditKancelariaDO, "KancelariaDo")


        ' Enum-backed combo box. Its items come from EnumStavebnyPrvokPozUzaver, and it is bound
        ' to StavebnyPrvok.
        BindImageComboBoxEditEnum(BImageComboBoxEditStavebnyPrvok, GetType(EnumStavebnyPrvokPozUzaver), "StavebnyPrvok", False)

        BindXpoRtfPanel(RtFpanel1, tVtzPoziarnyUzaver.Fields.Poznamka.PropertyName)

        ' The trailing "!" in the binding path follows the XPO convention of binding the
        ' referenced object itself instead of one of its members. Organizations, premises and
        ' manufacturers use server-mode collection sources, while the other lookups load plain
        ' XPCollectionSun lists.
        BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tVtzPoziarnyUzaver.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName}, 0)
        ' Visibility comes from the application setting CrmModulyPrevadzky. The layout item for
        ' this editor is handled later in the Load handler through SkryLayoutItem.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")

        BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tVtzPoziarnyUzaver.Fields.Prevadzka.PropertyName & "!", {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        BindXpoTextEdit(BTextEditNazov, tVtzPoziarnyUzaver.Fields.Nazov.PropertyName)
        BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", {tUmiestnenie.Fields.Popis.PropertyName})
        ' Only groups whose DruhVtz is Uzavery can be chosen. NovyZaznam picks its default group
        ' with the same criterion.
        BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery)), tVtzPoziarnyUzaver.Fields.Skupina.PropertyName & "!", {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery)), tVtzPoziarnyUzaver.Fields.DruhMerania.PropertyName & "!", {tDruhMerania.Fields.Nazov.PropertyName})
        BindXpoLookup(BLookUpEditXnoDruhZariadenia, tDruhZariadeniaUzavery.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaUzavery)), tVtzPoziarnyUzaver.Fields.DruhZariadeniaUzaver.PropertyName & "!", {tDruhZariadeniaUzavery.Fields.Popis.PropertyName})
        BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzPoziarnyUzaver.Fields.Technik.PropertyName & "!", {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
        BindXpoLookup(BLookUpEditXnoPoziarnaOdolnost, tPoziarnaOdolnost.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tPoziarnaOdolnost)), tVtzPoziarnyUzaver.Fields.PoziarnaOdolnost.PropertyName & "!", {tPoziarnaOdolnost.Fields.Popis.PropertyName})
        BindXpoLookup(BLookUpEditXnoVyhotovenie, tUzaverVyhotovenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzaverVyhotovenie)), tVtzPoziarnyUzaver.Fields.Vyhotovenie.PropertyName & "!", {tUzaverVyhotovenie.Fields.Popis.PropertyName})
        BindXpoGridLookup(BGridLookUpEditXnoVyrobca, tCisVyrobca.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tCisVyrobca)), tVtzPoziarnyUzaver.Fields.VyrobcaZariadeni.PropertyName & "!", {tCisVyrobca.Fields.Nazov.PropertyName}, 0)

        BindXpoCheckEdit(BCheckEditSamozatvarac, tVtzPoziarnyUzaver.Fields.Samozatvarac.PropertyName)
        BindXpoCheckEdit(BCheckEditKoordinator, tVtzPoziarnyUzaver.Fields.Koordinator.PropertyName)
        BindXpoCheckEdit(BCheckEditkovanie, tVtzPoziarnyUzaver.Fields.PanikovaKovanie.PropertyName)
        BindXpoLookup(BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzPoziarnyUzaver.Fields.Stav.PropertyName & "!", {tStavZariadenia.Fields.Nazov.PropertyName})
        BindXpoTextEdit(BTextEditPopisStavu, tVtzPoziarnyUzaver.Fields.PopisStavu.PropertyName)
        BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, tVtzPoziarnyUzaver.Fields.VyhovujePrevadzke.PropertyName)

        ' Child grids are wired only after the scalar bindings, and only outside design mode,
        ' since this call is reached only from InitProperties.
        SetGridPanels()

    End Sub

    Friend Sub SetGridPanels()
        ' This grid and the inspections grid name a detail editor type. The remaining panels pass
        ' Nothing. The report and unlock buttons of this panel are hidden.
        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, True, Nothing, True)
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = BarItemVisibility.Never


        ' DC_Postfix is assigned ahead of InitAsChildEdit here, unlike on any other panel.
        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        UPanelGridPrehliadky1.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Prehliadky.PropertyName, GetType(EditPrehliadka), AplikaciaWin, True, Nothing, True)

        UPanelGridPorucha.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridFilePrilohy.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridObrazky.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        UPanelGridPolozkyZariadenia1.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridZoznamDokumetnacie1.InitAsChildEdit(EditObject, tVtzPoziarnyUzaver.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub EditPoziarnyUzaver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        NovyZaznam()
        ' EndCurrentEdit on the binding manager of EditCollection pushes pending control values,
        ' including the defaults that NovyZaznam set through EditValue, into the current item.
        BindingContext(EditCollection).EndCurrentEdit()
        SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItemPrevadzka)
    End Sub

    Private Sub NovyZaznam()
        ' Defaults apply only when the edit mode is NULS. In every other mode the record is left
        ' untouched.
        If EditMod <> EditMod.NULS Then Exit Sub
        ' FindObject returns a single matching group. The code sets it through the editor's
        ' EditValue, not directly on the record, so it reaches the record through the binding.
        Dim o As Object = EditUnitOfWork.FindObject(GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery))
        If o IsNot Nothing Then BLookUpEditXnoSkupinaDruh.EditValue = CType(o, tSkupinaVtz)

        ' When the form is opened under a location, the organization and the location are copied
        ' from it and both editors are disabled. This stops the user from moving the record to
        ' another owner.
        If ParentObject IsNot Nothing AndAlso TypeOf ParentObject Is tUmiestnenie Then
            CType(EditObject, tVtzPoziarnyUzaver).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
            BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzPoziarnyUzaver).Organizacia
            BGridLookUpEditXnoOrganizacia.Enabled = False
            CType(EditObject, tVtzPoziarnyUzaver).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
            BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzPoziarnyUzaver).UmiestnenieObjekt
            BLookUpEditXnoUmiestnenie.Enabled = False

        End If

        ' Catalog definitions are read through the edited object's own session, so the new child
        ' objects live in the same unit of work.
        Dim lst As XPCollectionSun(Of tCisDefiniciePrehliadky) = New XPCollectionSun(Of tCisDefiniciePrehliadky)(EditObject.Session, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Uzavery))
        Dim obj As tDefiniciaPrehliadky

        For Each zo As tCisDefiniciePrehliadky In lst
            obj = New tDefiniciaPrehliadky(CType(EditObject.Session, UnitOfWorkEcoSun))
            obj.Definicia = zo
            obj.Interval = zo.Interval

            ' A catalog entry without a scale falls back to eMierka.Rok. For example, an entry
            ' with interval 2 and no scale yields a definition with interval 2 and scale Rok.
            If DataSpolFun.MaHodnotu(zo.Mierka) Then
                obj.Mierka = zo.Mierka
            Else
                obj.Mierka = eMierka.Rok
            End If

            ' Each run of NovyZaznam appends one definition per catalog entry. Nothing here checks
            ' for definitions already in the collection.
            CType(EditObject, tVtzPoziarnyUzaver).DefiniciePrehliadok.Add(obj)
        Next

    End Sub

    ''' <summary>
    ''' The base handling runs first, then NovyZaznam fills defaults under the same NULS-mode check,
    ''' and finally focus moves to the evidence-number editor.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()

        NovyZaznam()

        BTextEditEvidCislo.Focus()

    End Sub

End Class
End Namespace
