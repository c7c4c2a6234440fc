Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Partial Public Class EditZamestnanec
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        ' Toto volanie je potrebné pre program Windows Form Designer.  
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' InitProperties needs the controls and EditObject, so it must follow both the base
    ''' constructor and InitializeComponent. The parameterless constructor binds nothing.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je potrebné pre program Windows Form Designer.  
        InitializeComponent()

        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        ''Bindovanie hodnot
        Me.BindXpoTextEdit(Me.BTextEditMeno, "Meno")
        Me.BindXpoTextEdit(Me.BTextEditPriezvisko, "Priezvisko")
        Me.BindXpoTextEdit(Me.BTextEditPriezzSlo, "RodnePriezvisko")
        Me.BindXpoTextEdit(Me.BTextEditMenozSlo, "MenoZaSlobodna")
        Me.BindXpoTextEdit(Me.BTextEditRodneCislo, "RodneCislo")
        Me.BindXpoTextEdit(Me.BTextEditCOP, "COP")
        Me.BindXpoTextEdit(Me.BTextEditFunkcia, "Funkcia")
        Me.BindXpoDateEdit(Me.BDateEditDatumNarodenia, "DatumNarodenia")
        Me.BindXpoTextEdit(Me.BTextEditTag1, tOsoba.Fields.Tag1.PropertyName)

        ''Bindovanie objektov (lookup)
        Me.BindXpoLookup(Me.BLookUpOslovenie, "Oslovenie", New XPCollectionSun(Me.EditUnitOfWork, GetType(tOslovenie)), "Oslovenie!", "Oslovenie")
        Me.BindXpoLookup(Me.BLookUpTitul, "Titul", New XPCollectionSun(Me.EditUnitOfWork, GetType(tTitul)), "Titul!", "Titul")
        Me.BindXpoLookup(Me.BLookUpEditXpcStatObcianstvo, tStat.Fields.Stat.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tStat)), tOsoba.Fields.StatObcianstvo.PropertyName & "!", tStat.Fields.Stat.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditOSC, tKmen.Fields.OSC.PropertyName)
        Me.BindXpoColorEdit(Me.BColorPickEditFarba, "Farba")

        ''Bindovanie objektov (lookup)
        Me.BindXpoLookup(Me.BLookUpTitulZa, "TitulZa", New XPCollectionSun(Me.EditUnitOfWork, GetType(tTitulZa)), "TitulZa!", "TitulZa")
        Me.BindXpoLookup(Me.BLookUpFunkcia, "Funkcia", New XPCollectionSun(Me.EditUnitOfWork, GetType(tZaradenieOsoby)), "Zaradenie!", "Funkcia")
        ' All three address lookups share the person's Adresy collection. They differ only in the
        ' reference they write: PostovaAdresa, PrechodnaAdresa or MiestoPodnikania.
        Me.BindXpoLookup(Me.BLookUpEditXnoAdresa, "CelaAdresa", CType(EditObject, tOsoba).Adresy, "PostovaAdresa!", "Ulica", "PSC", "Mesto", "Stat")
        Me.BindXpoLookup(Me.BLookUpEditXnoPrechPobyt, "CelaAdresa", CType(EditObject, tOsoba).Adresy, "PrechodnaAdresa!", "Ulica", "PSC", "Mesto", "Stat")
        Me.BindXpoLookup(Me.BLookUpEditXnoMiestoPodnikania, "CelaAdresa", CType(EditObject, tOsoba).Adresy, "MiestoPodnikania!", "Ulica", "PSC", "Mesto", "Stat")
        'nastavenie DetailMember
        Me.InitLookUpCol(Me.BLookUpEditXnoAdresa, tOsoba.Fields.Adresy.PropertyName)
        Me.InitLookUpCol(Me.BLookUpEditXnoPrechPobyt, tOsoba.Fields.Adresy.PropertyName)
        Me.InitLookUpCol(Me.BLookUpEditXnoMiestoPodnikania, tOsoba.Fields.Adresy.PropertyName)

        ' The visibility comes from the CrmModulyKontaktneCisla setting. The form's Load handler
        ' then passes each contact lookup to SkryLayoutItem together with its layout item.
        Me.BLookUpEditXnoTelefon.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        ' The data source is Nothing here on purpose. SetGridPanels, called at the end of
        ' InitProperties, assigns the filtered collection, so it must run after these bindings.
        Me.BindXpoLookup(Me.BLookUpEditXnoTelefon, "Cislo", Nothing, "Telefon!", "Cislo", "Popis")
        Me.InitLookUpCol(Me.BLookUpEditXnoTelefon, tOsoba.Fields.KomunikacnyZoznam.PropertyName)
        Me.BLookUpEditXnoMobil.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        Me.BindXpoLookup(Me.BLookUpEditXnoMobil, "Cislo", Nothing, "Mobil!", "Cislo", "Popis")
        Me.InitLookUpCol(Me.BLookUpEditXnoMobil, tOsoba.Fields.KomunikacnyZoznam.PropertyName)
        Me.BLookUpEditXnoMail.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        Me.BindXpoLookup(Me.BLookUpEditXnoMail, "Cislo", Nothing, "Mail!", "Cislo", "Popis")
        Me.InitLookUpCol(Me.BLookUpEditXnoMail, tOsoba.Fields.KomunikacnyZoznam.PropertyName)
        Me.BLookUpEditXnoFax.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyKontaktneCisla")
        Me.BindXpoLookup(Me.BLookUpEditXnoFax, "Cislo", Nothing, "Fax!", "Cislo", "Popis")
        Me.InitLookUpCol(Me.BLookUpEditXnoFax, tOsoba.Fields.KomunikacnyZoznam.PropertyName)

        Me.BindXpoLookup(Me.BLookUpZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, Nothing), "Priradeny!", "LoginMeno")
        Me.BindXpoRtfPanel(Me.RtFpanelPoznamka, tOsoba.Fields.Poznamka.PropertyName)
        Me.SetLookupReloadOnPopup()
        Me.SetGridPanels()
        Me.NastavTreeBarItems("Strom zamestnanca")
    End Sub
    ''' <summary>
    ''' Returns Nothing for a missing object or for a property absent from the class info, instead
    ''' of throwing.
    ''' </summary>
    Private Function GetMemberSun(XpObject As XPObjectObneDor, PropertyName As String) As Object
        If XpObject Is Nothing Then Return Nothing
        Dim Value As Object = Nothing

        If XpObject.ClassInfo.GetMember(PropertyName) IsNot Nothing Then
            Value = XpObject.GetMemberValue(PropertyName)
        End If

        Return Value
    End Function
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(ParentPanel, AplikaciaWin, EditObject, False)
    End Sub

    ''' <summary>
    ''' The child panel is chosen by member name. Any other name leaves ChildPanel unchanged but
    ''' still sets ParentObject and DetailMember.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)
        Select Case lPoleTabulky
            Case tOsoba.Fields.KomunikacnyZoznam.PropertyName
                bLookUp.ChildPanel = Me.UPanelCisla
            Case tOsoba.Fields.Adresy.PropertyName
                bLookUp.ChildPanel = Me.UPanelAdresy
        End Select
        ' Child panels create and edit records under this object through DetailMember.
        bLookUp.ParentObject = Me.EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub
    Private Sub SetLookupReloadOnPopup()
    End Sub
    Private Sub NastavTlacitka()
    End Sub

    ''' <summary>
    ''' Each call builds new collections and replaces every lookup source. The contact lists are
    ''' filtered by number type and by the Oid of the edited person, so each lookup offers only that
    ''' person's numbers of one type.
    ''' </summary>
    Friend Sub SetGridPanels()
        'nastavenie Lookupu BLookUpEditXnoAdresa
        CType(Me.BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = CType(Me.EditObject, tOsoba).Adresy
        'nastavenie Lookupu BLookUpEditXnoPrechPobyt
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = CType(Me.EditObject, tOsoba).Adresy
        'nastavenie Lookupu BLookUpEditXnoMiestoPodnikania
        CType(Me.BLookUpEditXnoMiestoPodnikania.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = CType(Me.EditObject, tOsoba).Adresy
        'nastavenie Lookupu BLookUpEditXnoTelefon
        CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New XPCollectionSun(Me.EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Telefon, CType(Me.EditObject, tOsoba).Oid))
        'nastavenie Lookupu BLookUpEditXnoMobil
        CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New XPCollectionSun(Me.EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Mobil, CType(Me.EditObject, tOsoba).Oid))
        'nastavenie Lookupu BLookUpEditXnoFax
        CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New XPCollectionSun(Me.EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Fax, CType(Me.EditObject, tOsoba).Oid))
        'nastavenie Lookupu BLookUpEditXnoMail
        CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = New XPCollectionSun(Me.EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Mail, CType(Me.EditObject, tOsoba).Oid))
        'nastavenie DataSource grid panela
        Me.UPanelAdresy.InitAsChildEdit(Me.EditObject, "Adresy", Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.UPanelCisla.InitAsChildEdit(Me.EditObject, "KomunikacnyZoznam", Nothing, Me.AplikaciaWin, True, Nothing, True)
        ' The caption is refreshed from CeleMeno whenever the panels are rebuilt.
        Me.Text = CType(Me.EditObject, tOsoba).CeleMeno
        Me.NastavTlacitka()

    End Sub

    ''' <summary>
    ''' The cast throws if EditObject is not a tKmen.
    ''' </summary>
    Public ReadOnly Property EditObjectOsoba As tKmen
        Get
            Return CType(Me.EditObject, tKmen)
        End Get
    End Property

    ''' <summary>
    ''' The parameter is late bound, so the parent needs HlavnatOsoba, Save and a Session of type
    ''' UnitOfWorkSun, otherwise it fails at run time. CommitChanges commits every pending change in
    ''' that unit of work, not just this assignment.
    ''' </summary>
    Private Sub SaveHlavnatOsoba(parentOrganizacia As Object)
        parentOrganizacia.HlavnatOsoba = Me.EditObject
        parentOrganizacia.Save()
        CType(parentOrganizacia.Session, Fw.Data.UnitOfWorkSun).CommitChanges()
    End Sub

    ''' <summary>
    ''' LoadInitControls runs before the contact items are hidden.
    ''' </summary>
    Private Sub frmEdittOsoba_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.LoadInitControls()
        Me.SkryLayoutItem(Me.BLookUpEditXnoTelefon, Me.LayoutControlItemTelefon)
        Me.SkryLayoutItem(Me.BLookUpEditXnoMobil, Me.LayoutControlItemMobil)
        Me.SkryLayoutItem(Me.BLookUpEditXnoMail, Me.LayoutControlItemMail)
        Me.SkryLayoutItem(Me.BLookUpEditXnoFax, Me.LayoutControlItemFax)
    End Sub

    Public Sub LoadInitControls()
        ' Or evaluates both flags. In either mode the main group is retitled and both maiden-name
        ' items are hidden.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
            Me.GroupHlavna.Text = CType(Me.AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.GroupHlavna.Text, EcoSun.Data.Konstanty.STR_Kontakt)
            Me.LayoutControlItemPriezZaSlobodna.Visibility = LayoutVisibility.Never
            Me.LayoutControlItemMenoZaSlobodna.Visibility = LayoutVisibility.Never
        End If

        'presunutie Focusu na Prvu PrimeryPolozku

        Me.BLookUpTitul.Select()

    End Sub
    ''' <summary>
    ''' The contact lookups hold collections loaded once in SetGridPanels, so a number or address
    ''' newly assigned to a property is not in them yet. Adding it here lets the lookup display the
    ''' new value. Only the four contact lookups check for a missing source first.
    ''' </summary>
    Private Sub EditObject_PoZmeneHodnotyEditObject(sender As XPObjectObneDor, propertyName As String, oldValue As Object, newValue As Object) Handles EditObject.PoZmeneHodnotyEditObject
        Select Case propertyName
            Case tOsoba.Fields.Telefon.PropertyName
                If CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource IsNot Nothing Then
                    CType(CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollection).Add(newValue)
                End If
            Case tOsoba.Fields.Mobil.PropertyName
                If CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource IsNot Nothing Then
                    CType(CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollection).Add(newValue)
                End If
            Case tOsoba.Fields.Mail.PropertyName
                If CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource IsNot Nothing Then
                    CType(CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollection).Add(newValue)
                End If
            Case tOsoba.Fields.Fax.PropertyName
                If CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource IsNot Nothing Then
                    CType(CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollection).Add(newValue)
                End If

            Case tOsoba.Fields.PostovaAdresa.PropertyName
                CType(CType(Me.BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollection).Add(newValue)
            Case "PrechodnaAdresa"
                CType(CType(Me.BLookUpEditXnoPrechPobyt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollection).Add(newValue)
            Case "MiestoPodnikania"
                CType(CType(Me.BLookUpEditXnoMiestoPodnikania.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollection).Add(newValue)
        End Select

    End Sub
    ''' <summary>
    ''' A new number gets its type preset to Telefon. The type lookup is locked for both new and
    ''' existing records, so the number always matches the TypCisla.TypID filter of the lookup it
    ''' came from.
    ''' </summary>
    Private Sub BLookUpEditXnoTelefon_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoTelefon.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.Novy Then CType(EditForm, EditCislo).BLookUpTypCisla.EditValue = Me.EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Telefon))
        CType(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub
    ''' <summary>
    ''' Same as the Telefon handler, with the Mobil type.
    ''' </summary>
    Private Sub BLookUpEditXnoMobil_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoMobil.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.Novy Then CType(EditForm, EditCislo).BLookUpTypCisla.EditValue = Me.EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Mobil))
        CType(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub
    ''' <summary>
    ''' Same as the Telefon handler, with the Mail type.
    ''' </summary>
    Private Sub BLookUpEditXnoMail_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoMail.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.Novy Then CType(EditForm, EditCislo).BLookUpTypCisla.EditValue = Me.EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Mail))
        CType(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub
    ''' <summary>
    ''' Same as the Telefon handler, with the Fax type.
    ''' </summary>
    Private Sub BLookUpEditXnoFax_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoFax.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.Novy Then CType(EditForm, EditCislo).BLookUpTypCisla.EditValue = Me.EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Fax))
        CType(EditForm, EditCislo).BLookUpTypCisla.Enabled = False

    End Sub
End Class
