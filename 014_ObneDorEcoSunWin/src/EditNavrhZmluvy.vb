' Edit form for a tZmluvaNavrh record that binds its editors to the record's properties through
' the base edit-detail helpers. Both constructors call InitProperties, which builds the lookup
' sources, binds every editor and applies the first filters for the chosen Odberatel. Three person
' lookups and the checked combo share lOsobyPomocneData state in lXPViewOsobyOrg and colOsobyOrg,
' so DajOsobyOrg must fill the collection before RefreshChildCollections filters it. Changing the
' customer re-runs that refresh and the delivery-address update. Shown fills defaults on new
' records, and tab contents are created only when each page is first initialised.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports fwData = ObneDor.Fw.Data

Partial Public Class EditNavrhZmluvy
    Inherits Fw.Win._frmEditDetail

#Region "DesignerEditNavrhZmluvy.vb"
#End Region

#Region "HlavickaEditNavrhZmluvy.vb"

#End Region

#Region "InitEditNavrhZmluvy.vb"


    ''' <summary>
    ''' The same EditObject typed as the proposal; DirectCast throws if the form is ever given
    ''' another type.
    ''' </summary>
    Private ReadOnly Property EditObjectNavrhZmluvy As tZmluvaNavrh
        Get
            Return DirectCast(EditObject, tZmluvaNavrh)
        End Get
    End Property

    ''' <summary>
    ''' Base-type view of EditObject, passed to the shared helpers that also work for other contract
    ''' types.
    ''' </summary>
    Private ReadOnly Property EditObjectZmluvaBase As tZmluvaBase
        Get
            Return DirectCast(EditObject, tZmluvaBase)
        End Get
    End Property
    ''' <summary>
    ''' Used by Shown to read the SOLLEREN flag from the shared application data.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' InitProperties must follow InitializeComponent, because it binds controls that only
        ' exist after the designer code runs.
        InitProperties()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Same binding sequence as the parameterless constructor, after the base has taken the
        ' edit parameters.
        InitProperties()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Created once on first access over all tAdresa in the edit unit of work; the same instance is
    ''' bound to the delivery-address lookup and later filtered by EditZmluva, so those filters
    ''' change what the lookup lists.
    ''' </summary>
    Public ReadOnly Property AdresyAll() As fwData.XpViewSun
        Get
            If _AdresyAll Is Nothing Then
                _AdresyAll = New fwData.XpViewSun(EditUnitOfWork, GetType(tAdresa))
            End If
            Return (_AdresyAll)
        End Get
    End Property


    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoDateEdit(BDateEditPlatnaDo, "PlatnaDo")
        BindXpoDateEdit(BDateEditPlatnaOD, "PlatnaOd")
        BindImageComboBoxEditEnum(BImageComboBoxEditFaktObdobie, GetType(eFakturacneObdobie), "FakturacneObdobie", False)

        ' Lists the accounts from VlastneBankUcty; the lookup is made view-only, with its edit
        ' buttons hidden.
        BindXpoLookupView(BLookUpEditVlBankovyUcet, "IBANformat", VlastneBankUcty,
                                    "DodavatelBU!", New String() {"IBANformat", "NeplatnyUcet",
                                                                  "Popis", "BankUstav.Nazov"}, 0)
        BLookUpEditVlBankovyUcet.ParentObject = DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        BLookUpEditVlBankovyUcet.VypniEditTlacitka = True


        BLookUpEditVlBankovyUcet.DajLenPrezeranie = True

        BindXpoGridLookup(BGridLookUpEditXnoTyp, "Nazov",
                        New XPCollectionSun(EditUnitOfWork, GetType(tZmluvaTyp)),
                        "Typ!", New String() {"Nazov"}, 0)

        ' New and copied records may only pick organizations not marked Neplatny; existing records
        ' use the unfiltered query, so a stored customer that has since been marked Neplatny can
        ' still be shown.
        If Me.EditMod = Fw.Win.EditMod.emNovy Or Me.EditMod = EditMod.emKopia Then
            Dim colOrganizacia = From z In GetQuery(Of tOrganizacia) Where z.Neplatny = False
            BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", colOrganizacia,
                                 "Odberatel!", GetStlpceOrganizacia(AplikaciaData), 750, 0)
        Else
            BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", GetQuery(Of tOrganizacia),
                                     "Odberatel!", GetStlpceOrganizacia(AplikaciaData), 750, 0)
        End If

        ' Builds the criteria "Organizacia.Oid = ?" with the own organization's Oid, so lXPView,
        ' bound to the supplier-side person lookup, lists only persons of that organization.
        Dim xpvw As String = NameOf(tOsoba.Organizacia)
        Dim TypFa = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.Oid = ? ",
                                            xpvw), DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
        Dim lXPView = New fwData.XpViewSun(EditUnitOfWork, GetType(tOsoba)) With {
            .Criteria = TypFa
            }
        ' Starts unfiltered; RefreshChildCollections narrows it to the selected customer's
        ' persons.
        lXPViewOsobyOrg = New fwData.XpViewSun(EditUnitOfWork, GetType(tOsoba))
        colOsobyOrg = New fwData.XPCollectionSun(Of lOsobaPomocneData)(EditUnitOfWork, False)
        ' Must run before the refresh below, otherwise the filter would be applied to an empty
        ' collection.
        DajOsobyOrg(colOsobyOrg, EditUnitOfWork)

        ' Runs before the person lookups are bound, so they start filtered by the current
        ' customer; with nasilu False the record is written only if the value changed while Loaded
        ' is set.
        RefreshChildCollections(BSearchLookUpEditOrganizacia, False,
                                Loaded, EditObjectZmluvaBase,
                                lXPViewOsobyOrg, colOsobyOrg)

        BindXpoLookupView(BLookUpEditZastupenyDod, "CeleMeno", lXPView, "DodavatelZastupenyOsoba!", New String() {"Priezvisko", "Meno", "$CeleMeno"}, 0)
        BindXpoLookupView(BLookUpEditZastupenyOd, "CeleMeno", lXPViewOsobyOrg, "OdberatelZastupenyOsoba!", New String() {"Priezvisko", "Meno", "$CeleMeno"}, 0)
        BindXpoLookupView(BLookUpEditXpcZodpovednyOD, "CeleMeno", lXPViewOsobyOrg, "OdberatelZodpovednaOsoba!", New String() {"Priezvisko", "Meno", "$CeleMeno"}, 0)

        BindXpoLookupView(BLookUpEditZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(Nothing),
                          "Zodpovedny!", New String() {"LoginMeno"}, 0)

        '********************************************
        BindCheckedComboBox(BCheckedComboBoxEditXpc1, colOsobyOrg, "CeleMeno",
                            "Osoba", "OdberatelDalsieZastupeneOsoby")

        BCheckedComboBoxEditXpc1.VypniTriBodkyTlacitka = True
        '********************************************

        BindXpoTextEdit(BCalcEditDobaSplatnosti, "DobaSplatnostiFa")
        ' Restricts the payment-term editor to whole numbers.
        BCalcEditDobaSplatnosti.SetFormatInteger()


        BindXpoTextEdit(BTextEditCasOdozvy, "CasOdozvy")
        BindXpoTextEdit(BTextEditCasOpravy, "CasOpravy")
        BindXpoTextEdit(BTextEditDobaPlatnosti, "DobaPlatnostiZmluvy")

        BLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
        BLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = True

        BindXpoLookupView(BLookUpEditXnoAdresaDorucenia, "OsobaAleboAdresa", AdresyAll, "AdresaDorucenia!",
                          New String() {"$OsobaAleboAdresa",
                                        "CelaAdresa",
                                        $"{NameOf(tAdresa.Prevadzka)}.{NameOf(tPrevadzka.IdPrevadzky)}",
                                        $"{NameOf(tAdresa.Prevadzka)}.{NameOf(tPrevadzka.Nazov)}",
                                        $"{NameOf(tAdresa.Osoba)}.{NameOf(tOsoba.CeleMenoBezFunkcie)}",
                                        $"{NameOf(tAdresa.Stat)}.{NameOf(tStat.Stat)}"
                                        }, 0)
        ' Index 1 refers to the second entry in the field list passed just above, so reordering
        ' that list moves this caption.
        DirectCast(BLookUpEditXnoAdresaDorucenia, DevExpress.XtraEditors.LookUpEdit).Properties.Columns(1).Caption = My.Resources.Pro_EditNavrhZmluvy_IDPrevadzky
        BindXpoTextEdit(BTextEdit1, "Text1")
        BindXpoTextEdit(BTextEdit2, "Text2")
        BindXpoTextEdit(BTextEdit3, "Text3")
        BindXpoTextEdit(BTextEdit4, "Text4")
        BindXpoTextEdit(BTextEdit5, "Text5")
        BindXpoTextEdit(BTextEdit6, "Text6")
        BindXpoTextEdit(BTextEdit7, "Text7")
        BindXpoTextEdit(BTextEdit8, "Text8")
        BindXpoTextEdit(BTextEdit9, "Text9")


        ' Applies the initial address filter for the current Odberatel before the user changes
        ' anything.
        With EditObjectNavrhZmluvy
            EditZmluva.NastavFilterAdries(.Odberatel, BLookUpEditXnoAdresaDorucenia, EditObjectZmluvaBase, AdresyAll)

        End With


    End Sub

    ''' <summary>
    ''' Projects only Oid, CeleMeno and the organization Oid of every tOsoba into lightweight rows;
    ''' persons without an organization get an empty Guid, so no organization filter matches them.
    ''' Rows are appended, so a second call on the same collection adds duplicates.
    ''' </summary>
    Public Shared Sub DajOsobyOrg(colOsobyOrg As fwData.XPCollectionSun(Of lOsobaPomocneData), uow As fwData.UnitOfWorkSun)
        Dim lOsoby = (From x In New XPQuery(Of tOsoba)(uow)
                                        Select x.Oid, x.CeleMeno, Organizacia = If(x.Organizacia IsNot Nothing, x.Organizacia.Oid, New Guid))?.ToList
        If lOsoby.Count > 0 Then
            colOsobyOrg.AddRange(lOsoby.Select(Function(x) New lOsobaPomocneData(uow) With {
                                                                                  .Osoba = x.Oid,
                                                                                  .CeleMeno = x.CeleMeno,
                                                                                  .Organizacia = x.Organizacia
                                                                             }).ToList)
        End If
    End Sub
    Private Sub EditNavrhZmluvy_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If Not EditObjectNavrhZmluvy Is Nothing Then
            ' Defaults apply only to new records when the SOLLEREN setting is on. A copy keeps the
            ' source's contacts, but the response and repair texts are still overwritten.
            If EditObjectNavrhZmluvy.NovyZaznam AndAlso ADE.SpolocneAppDataEcoSun.SOLLEREN Then
                If Not Me.EditMod = Fw.Win.EditMod.emKopia Then

                    ' Merges the Kontakty.rtf template from the users' "Šablóny" folder with
                    ' EditCollection; the resulting text is what the Kontakty tab's RTF panel
                    ' shows.
                    Dim sablona As String = System.IO.Path.Combine(AplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False), "Kontakty.rtf")
                    Dim Kontakty As String = MailyMerge.Jeden(AplikaciaData, EditCollection, sablona, False, True)
                    EditObjectNavrhZmluvy.Kontakty = Kontakty
                End If
                EditObjectNavrhZmluvy.CasOdozvy = "priemerne do 8 pracovných hodín."
                EditObjectNavrhZmluvy.CasOpravy = "priemerne do 24 pracovných hodín po tom, čo bude vykonaný zásah."
            End If
        End If

    End Sub
    ''' <summary>
    ''' Keeps two sources in step: the view filters on the path Organizacia.Oid, while the helper
    ''' collection filters its Organizacia field, which already holds a Guid. Passing Nothing clears
    ''' both, so all persons are listed.
    ''' </summary>
    Public Shared Sub NastavKolekciuNaOsobe(lOrganizacia As tOrganizacia, lXPViewOsobyOrg As fwData.XpViewSun,
                                            col As fwData.XPCollectionSun(Of lOsobaPomocneData))
        '****************************************************** 
        If lOrganizacia IsNot Nothing Then
            lXPViewOsobyOrg.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?",
                                                                                        lOrganizacia.Oid)
            col.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?",
                                                                                        NameOf(tOsoba.Organizacia)),
                                                                                        lOrganizacia.Oid)
        Else
            lXPViewOsobyOrg.Criteria = Nothing
            col.Filter = Nothing
        End If

        '****************************************************** 

    End Sub

    ''' <summary>
    ''' Built once; the EditMod at first access fixes the criteria. New records see only accounts
    ''' not marked Neplatny of the own organization taken from GlobalOasis, and other modes see all
    ''' accounts of the organization from Global, so a stored account that is now marked Neplatny
    ''' still resolves.
    ''' </summary>
    Public ReadOnly Property VlastneBankUcty() As XpViewSun
        Get
            If _VlastneBankUcty Is Nothing Then

                _VlastneBankUcty = New XpViewSun(EditUnitOfWork, GetType(tBankovyUcet))
                If EditMod = EditMod.emNovy Then
                    _VlastneBankUcty.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ? And Neplatny = ?",
                                                   DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis?.VlastnaOrganizacia.Oid, False)
                Else
                    _VlastneBankUcty.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ? ",
                    DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
                End If

            End If
            Return _VlastneBankUcty
        End Get
    End Property

    ''' <summary>
    ''' Refreshes persons first so Odberatel is already written to the record when the address list
    ''' is rebuilt from it.
    ''' </summary>
    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        RefreshChildCollections(BSearchLookUpEditOrganizacia, False, Loaded, EditObjectZmluvaBase, lXPViewOsobyOrg, colOsobyOrg)
        EditZmluva.AktualizujZoznamPreAdresuDorucenia(Me, BSearchLookUpEditOrganizacia, BLookUpEditXnoAdresaDorucenia, EditObjectZmluvaBase, AdresyAll)
    End Sub

    ''' <summary>
    ''' Same sequence, but nasilu True writes the selected customer to the record even if the value
    ''' did not change.
    ''' </summary>
    Private Sub BSearchLookUpEditOrganizacia_MenilNaFolmulari() Handles BSearchLookUpEditOrganizacia.MenilNaFormulari
        RefreshChildCollections(BSearchLookUpEditOrganizacia, True, Loaded, EditObjectZmluvaBase, lXPViewOsobyOrg, colOsobyOrg)
        EditZmluva.AktualizujZoznamPreAdresuDorucenia(Me, BSearchLookUpEditOrganizacia, BLookUpEditXnoAdresaDorucenia, EditObjectZmluvaBase, AdresyAll)
    End Sub

    ''' <summary>
    ''' When the lookup has a value, it is written to Odberatel only if it differs from OldEditValue
    ''' while Loaded is set, or when nasilu is True; the editor is then reset to the stored Oid. The
    ''' person filters follow the selected organization in every case. Example: nasilu False and
    ''' Loaded False only filter the persons, leaving the record untouched; an empty lookup clears
    ''' both filters.
    ''' </summary>
    Public Shared Sub RefreshChildCollections(bSearchLookUp As bSearchLookUpEditXno, nasilu As Boolean,
                                              Loaded As Boolean,
                                              EditObjectZmluvaBase As tZmluvaBase,
                                              lXPViewOsobyOrg As fwData.XpViewSun, col As fwData.XPCollectionSun(Of lOsobaPomocneData))

        If fwData.DataSpolFun.MaHodnotu(bSearchLookUp.EditValue) Then
            Dim Zmenilo As Boolean = (bSearchLookUp.EditValue IsNot bSearchLookUp.OldEditValue)
            Dim Odberatel As tOrganizacia = bSearchLookUp.EditValueObject
            If (Zmenilo And Loaded) Or nasilu Then
                EditObjectZmluvaBase.Odberatel = Odberatel
                If bSearchLookUp IsNot Nothing Then bSearchLookUp.EditValue = EditObjectZmluvaBase?.Odberatel?.Oid
            End If
            NastavKolekciuNaOsobe(Odberatel, lXPViewOsobyOrg, col)
        Else
            NastavKolekciuNaOsobe(Nothing, lXPViewOsobyOrg, col)
        End If
    End Sub

#End Region

#Region "InitTabPages"

    ''' <summary>
    ''' Each page's content is built and bound only when that page is initialised, not in
    ''' InitProperties.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPagePoznamka Then
            Dim rtf As New RTFpanel
            page.AddUserControl(rtf, Nothing)
            BindXpoRtfPanel(rtf, NameOf(tZmluvaNavrh.Poznamka))

        ElseIf page Is BXtraTabPagePrilohy Then
            Dim gridP As New uPanelGridFileEcoSun
            page.AddPanel(gridP, LayNew)
            ' Attachments grid edits the Prilohy collection of the record, with no detail form
            ' type given.
            gridP.InitAsChildEdit(EditObject, NameOf(tZmluvaNavrh.Prilohy), Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is BXtraTabPagePolozky Then
            Dim gridP As New uPanelGridNavrhyZmluvPolozky
            page.AddPanel(gridP, LayNew)
            ' Set before InitAsChildEdit so the value is already in place when the grid
            ' initialises.
            gridP.DC_Postfix = "Navrh"
            gridP.InitAsChildEdit(EditObject, NameOf(tZmluvaNavrh.Polozky), GetType(EditNavrhZmluvyPolozka), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPagePredmety Then
            Dim gridP As New uPanelGridNavrhyZmluvPredmety
            page.AddPanel(gridP, LayNew)
            ' Predmety is taken from the base type, and its rows open in EditZmluvaPredmet.
            gridP.InitAsChildEdit(EditObject, NameOf(tZmluvaBase.Predmety), GetType(EditZmluvaPredmet), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageKontakty Then
            Dim rtf As New RTFpanel
            page.AddUserControl(rtf, Nothing)
            BindXpoRtfPanel(rtf, NameOf(tZmluvaNavrh.Kontakty))
        End If

    End Sub


#End Region


End Class
