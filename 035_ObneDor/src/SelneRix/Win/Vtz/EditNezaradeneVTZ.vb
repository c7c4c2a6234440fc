Imports System.ComponentModel
Imports System.Math
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.DataSpolFun
Imports DevExpress.Data.Filtering

Namespace SelneRix.Win.Vtz
Public Class EditNezaradeneVTZ
    Inherits EditZariadenieBase


    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok

    ''' <summary>
    ''' Typed view of EditObject. The cast fails if the edited object is of another type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieNezaradene
        Get
            Return CType(EditObject, tVtzZariadenieNezaradene)
        End Get
    End Property

    Public Sub New()
        'navrhového času je volané pre inicializai komponentov
        InitializeComponent()
        'jeste nie je nastaveny AplikaciaData takze nemozem InitProperties

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'navrhového času je volané pre inicializai komponentov
        InitializeComponent()

        ' The bindings need AplikaciaData and EditUnitOfWork, so they are not set up in the
        ' designer.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If

        'nastavenie objektu do pomocneho objektu ktory je typovany
        oPomocnyObjekt = CType(EditObject, tVtzZariadenieNezaradene)

    End Sub

    Private Sub InitProperties()
        'kvoli komptbilite s kodom ktory hlada podla EvidencneCislo([DruhVTZ] + cast)
        ' preto ak pri novem zazname nema tZariadenie DruhVTZ , hlada to cely cas.
        ' tymto sa DruhVTZ nastavi a nebude to hladat viac ako je potrebne.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Nezaradené

        oPomocnyObjekt = EnumDruhVTZ.Nezaradené

        ' Init gets the record type and the property that holds the evidence number, before the
        ' editor is bound to that property.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, tZariadenie.Fields.EvidencneCislo.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, tZariadenie.Fields.Nazov.PropertyName)
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, tZariadenie.Fields.SerioveCislo.PropertyName)
        ' Only groups of kind Nezaradene are offered. Groups of other equipment kinds can't be
        ' picked on this card.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse(tSkupinaVtz.Fields.DruhVtz.PropertyName & " = ?", (EnumDruhVTZ.Nezaradené))),
                      tZariadenie.Fields.Skupina.PropertyName & "!", New String() {tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName})

        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, tZariadenie.Fields.DatumZaradenia.PropertyName)
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tZariadenie.Fields.Organizacia.PropertyName & "!", New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tZariadenie.Fields.Prevadzka.PropertyName & "!", New String() {tPrevadzka.Fields.Nazov.PropertyName})

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName,
          New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)),
          tZariadenie.Fields.UmiestnenieObjekt.PropertyName & "!", tUmiestnenie.Fields.Popis.PropertyName)
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoPartner, tOrganizacia.Fields.Nazov.PropertyName, New XPCollectionSun(Of tOrganizacia)(EditUnitOfWork), "Partner!", New String() {tOrganizacia.Fields.Nazov.PropertyName, String.Format("{0}.{1}", "PostovaAdresa", "CelaAdresa")})
        ' The technician list is narrowed by the global VtzZodpovedni setting and limited to valid
        ' users.
        Dim Crit As CriteriaOperator = DataSpolfunSelneRix.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.[Global].VtzZodpovedni)

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, tUzivatelSys.Fields.LoginMeno.PropertyName,
                     XpColPlatniUzivatelia(EditUnitOfWork, Crit), tZariadenie.Fields.Technik.PropertyName & "!", "LoginMeno", "Priezvisko", "Meno")

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, tStavZariadenia.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
                      tZariadenie.Fields.Stav.PropertyName & "!", tStavZariadenia.Fields.Nazov.PropertyName)

        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, tZariadenie.Fields.VyhovujePrevadzke.PropertyName)

        InitPodrobnosti()
        InitTechnickeParametre()
        InitCena()

        ' The schedule panel is created here, not in PageInit, so panelHarmonogram exists from the
        ' start and can raise ZmenaRiadkovGridu. The PageInit branch for this page does nothing.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        panelHarmonogram.InitAsChildEdit(EditObject, tVtzZariadenieNezaradene.Fields.DefiniciePrehliadok.PropertyName,, AplikaciaWin, True)


    End Sub

    Private Sub InitPodrobnosti()
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditRokVyroby, tVtzZariadenieNezaradene.Fields.RokVyroby.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditVyrobca, tVtzZariadenieNezaradene.Fields.Vyrobca.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditTypoveOznacenie, tVtzZariadenieNezaradene.Fields.TypoveOznacenie.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditPopisZariadenia, tVtzZariadenieNezaradene.Fields.Popis.PropertyName)

        ' Measurement kinds and technical parameter kinds are limited to Nezaradene, the same way
        ' as the group lookup.
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName,
             New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse(tDruhMerania.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Nezaradené)),
             tVtzZariadenieNezaradene.Fields.DruhMerania.PropertyName & "!", tDruhMerania.Fields.Nazov.PropertyName)
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre, tDruhTechnickehoParametra.Fields.Nazov.PropertyName,
         New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse(tDruhTechnickehoParametra.Fields.DruhVtz.PropertyName & " = ?", EnumDruhVTZ.Nezaradené)),
         tVtzZariadenieNezaradene.Fields.DruhTechnickehoParametra.PropertyName & "!", tDruhTechnickehoParametra.Fields.Nazov.PropertyName)
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhZariadenia, tDruhZariadeniaNezaradene.Fields.Popis.PropertyName,
        New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaNezaradene)), tVtzZariadenieNezaradene.Fields.DruhZariadeniaNezaradene.PropertyName & "!", tDruhZariadeniaNezaradene.Fields.Popis.PropertyName)
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditOsvedcenie, tVtzZariadenieNezaradene.Fields.Osvedcenie.PropertyName)

    End Sub

    Private Sub InitTechnickeParametre()

    End Sub

    Private Function CreateLayoutItem(pole As String, ctrl As Control) As LayoutControlItem
        ' Every item made here goes into the price group and fills its client area without a
        ' caption.
        Dim lay As LayoutControlItem = LayoutControlGroupCena.AddItem(pole, ctrl)
        lay.Text = pole
        lay.Name = "Lay" & pole
        lay.FillControlToClientArea = True
        lay.TextVisible = False

        Return lay
    End Function


    Private panelCena As subFormCena
    ''' <summary>
    ''' The price tab and its editors exist only when VtzModulyFakturacia is visible. Otherwise
    ''' panelCena stays Nothing.
    ''' </summary>
    Private Sub InitCena()
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            LayoutControlGroupCena.Visibility = LayoutVisibility.Always

            panelCena = New subFormCena
            CreateLayoutItem("panelCena", panelCena)

            BindXpoTextEdit(panelCena.BCalcEditCena, tZariadenie.Fields.Cena.PropertyName)
            BindXpoTextEdit(panelCena.BCalcEditCelkovaCena, tZariadenie.Fields.CelkovaCena.PropertyName)
            ' The total price is bound but cannot be edited on this form.
            panelCena.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(panelCena.BCheckEditNezobrazovatCenu, tZariadenie.Fields.NezobrazovatCenu.PropertyName)

        Else
            LayoutControlGroupCena.Visibility = LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Only the inspections and faults tabs depend on module settings. All other tabs keep their
    ''' designer visibility.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub

    ''' <summary>
    ''' Each tab's panel is created when that page is initialised and is bound to the matching
    ''' collection of EditObject.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name

            Case BXtraTabPagePrehliadky.Name
                ' prehliadky - polozky
                Dim PanelGridPrehliadky As New uPanelGridPrehliadky With {
                     .Name = "uPanelGridPrehliadky_Polozky",
                     .DC_Postfix = "Polozky"
                }
                page.AddPanel(PanelGridPrehliadky, LayNew)
                PanelGridPrehliadky.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Prehliadky.PropertyName,, AplikaciaWin, True)

            Case BXtraTabPagePoruchy.Name
                'Poruchy
                Dim PanelGridPoruchy As New uPanelGridPorucha
                page.AddPanel(PanelGridPoruchy, LayNew)
                PanelGridPoruchy.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Poruchy.PropertyName,, AplikaciaWin, True)

            Case BXtraTabPagePrilohy.Name
                'Prilohy
                Dim PanelGridPrilohy As New uPanelGridFileSelneRix
                page.AddPanel(PanelGridPrilohy, LayNew)
                PanelGridPrilohy.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Prilohy.PropertyName,, AplikaciaWin, True)

            Case BXtraTabPagePoznamky.Name
                'Poznámky
                Dim RTFpanel As New RTFpanel
                page.AddUserControl(RTFpanel, Nothing)
                BindXpoRtfPanel(RTFpanel, tVtzZariadenieBase.Fields.Poznamka.PropertyName)

            Case BXtraTabPageHarmonogram.Name
                'harmonogram prehliadky
                'inicializuje sa ako prva zalozka

            Case BXtraTabPagePolozkyZariadenia.Name
                'Polozky zariadenia
                Dim PanelGridPolozkyZariadenia As New uPanelGridPolozkyZariadenia
                page.AddPanel(PanelGridPolozkyZariadenia, LayNew)
                PanelGridPolozkyZariadenia.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.Polozky.PropertyName,, AplikaciaWin, True)

            Case BXtraTabPageTechnickeParametre.Name
                'Technicke parametre
                Dim PanelGridTechnickeParametre As New uPanelGridTechnickeParametre
                page.AddPanel(PanelGridTechnickeParametre, LayNew)
                PanelGridTechnickeParametre.InitAsChildEdit(EditObject, tVtzZariadenieNezaradene.Fields.TechnickeParametre.PropertyName,, AplikaciaWin, True)

            Case BXtraTabPageDokumentacia.Name
                'Technicka dokumentacia
                Dim PanelGridZoznamDokumentacie As New uPanelGridZoznamDokumentacie
                page.AddPanel(PanelGridZoznamDokumentacie, LayNew)
                PanelGridZoznamDokumentacie.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.ZoznamDokumentacie.PropertyName,, AplikaciaWin, True)

            Case BXtraTabPageObsluha.Name
                'Obsluha zariadenia
                Dim PanelGridObsluhaVTZ As New uPanelGridObsluhaVTZ
                page.AddPanel(PanelGridObsluhaVTZ, LayNew)
                PanelGridObsluhaVTZ.InitAsChildEdit(EditObject, tVtzZariadenie.Fields.ObsluhaZariadenia.PropertyName,, AplikaciaWin, True)

            Case BXtraTabPageMaterial.Name
                'materialy zariadenia
                Dim PanelGridMaterial As New uPanelGridMaterial With {
                    .RokProperty = "RokPolFS",
                    .DC_Postfix = "material",
                    .ZakazEdit = True
                    }

                page.AddPanel(PanelGridMaterial, LayNew)
                PanelGridMaterial.InitAsChildEdit(EditObject, "PolFS",, AplikaciaWin, True)
        End Select
    End Sub

    Private Sub EditNezaradeneVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' New records are prefilled before EndCurrentEdit, so the values from the parent
            ' location are committed into the binding.
            NovyZaznam()
            BindingContext(EditCollection).EndCurrentEdit()


            If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.MaNadpis Then
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Nezaradené zariadenie"
            Else
                SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
            End If

            ' SkryLayoutItem decides whether the site editor stays visible. The schedule button
            ' follows VtzModulyPrehliadky.
            SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
            SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, "VtzModulyPrehliadky")
            ' Same rule as in InitCena, applied again on load.
            If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
                LayoutControlGroupCena.Visibility = LayoutVisibility.Always
            Else
                LayoutControlGroupCena.Visibility = LayoutVisibility.Never
            End If
            ' doplneny zaznam pod "TypZdvihacieho zariadenia" pre nezaradene zariadenia - skryt
            SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never
            SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Never
            SubFormPodrobnosti1.LayoutControlItemDruhZariadenia.Visibility = LayoutVisibility.Never
            SubFormPodrobnosti1.LayoutControlItemOsvedcenie.Visibility = LayoutVisibility.Never
            ' Fields that belong to other equipment kinds are hidden on this card.
            LayoutControlGroupPripojeneZariadenia.Visibility = LayoutVisibility.Never
            SubFormPripojeneZariadenia1.LayoutControlItemElektrickeZariadenie.Visibility = LayoutVisibility.Never
            SubFormPripojeneZariadenia1.LayoutControlItemZeriavovaDraha.Visibility = LayoutVisibility.Never
            SubFormPripojeneZariadenia1.LayoutControlItemTlakovaNadoba.Visibility = LayoutVisibility.Never

            ' The switchboard items tab is hidden and also removed, so it never appears for this
            ' kind.
            BXtraTabPagePolozkyRozvadzaca.Visibility = False
            BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)

        End If
    End Sub

    Private Sub NovyZaznam()
        ' Only a new record takes its defaults from a parent. Editing an existing record changes
        ' nothing here.
        If EditMod = EditMod.Novy Then
            UcStyriEditTlacitka1.NovyKopia = True
            ' Prefill happens only when the parent is a tUmiestnenie. Then the organisation comes
            ' from that location, and both editors are locked so the device stays under its
            ' parent.
            If ParentObject IsNot Nothing Then


                If (TypeOf (ParentObject) Is tUmiestnenie) Then
                    CType(EditObject, tVtzZariadenieNezaradene).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzZariadenieNezaradene).Organizacia

                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False
                    CType(EditObject, tVtzZariadenieNezaradene).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadenieNezaradene).UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
                End If


            End If
        End If
    End Sub

    ''' <summary>
    ''' The base creates the new record first. Then the parent defaults are applied again and focus
    ''' goes to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()


    End Sub

    Private Sub ZmenaPriPrevadzke(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia,
                                                         SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' The site and location lookups are filtered by the organisation before the title is rebuilt.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()

        'v tomto rezime sa EvidencneCislo generuje inym sposobom
        'EvidencneCislo vtedy vznikne z Id Organizacie
        If CType(AplikaciaData, AplikaciaDataSelneRix).SpolocneAppData.Dalveria AndAlso DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue) = False Then
                Dim Organizacia As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                ' With no IdOrganizacie, nothing is derived and the number stays empty.
                If Organizacia.IdOrganizacie IsNot Nothing Then
                    Dim cisloText As String = String.Empty
                    ' Zoberie cislo z IdOrganizacie. Berie teda cisla. To znamena napriklad "20z15" berie "2015" - posledne 4 cisla
                    Dim naskok As Boolean = False

                    ' Collects at most four digits from IdOrganizacie, starting at the first
                    ' nonzero digit. Leading zeros and anything before that digit are skipped.
                    ' After it, every digit counts, zeros included. Example: "0A1203456" gives
                    ' "1203". "20z15" gives "2015". An ID with fewer digits gives a shorter
                    ' number. An ID with no nonzero digit gives an empty string.
                    For i As Integer = 0 To Organizacia.IdOrganizacie.Length - 1
                        ' The test is > "0"c, not >= "0"c, so a zero can't start the sequence.
                        ' Only a digit from 1 to 9 can.
                        If Organizacia.IdOrganizacie(i) > "0"c AndAlso Organizacia.IdOrganizacie(i) <= "9"c Then
                            naskok = True
                        End If

                        If naskok Then
                            Dim znak As Char = VratCislo(Organizacia.IdOrganizacie(i))
                            ' VratCislo returns a character that compares equal to ChrW(0) for
                            ' non-digits. That is how letters between digits are dropped without
                            ' ending the scan.
                            If znak <> ChrW(0) Then cisloText += CStr(znak)
                            ' Stops at four digits. Digits after the fourth, like "456" in
                            ' "1203456", are ignored.
                            If cisloText.Length = 4 Then Exit For ' mame 4 cisla. Mozeme koncit
                        End If
                    Next

                    ' The organisation is written to the object before the number, so the object
                    ' and the editor agree when the EAN check digit is computed.
                    EditObjectZariadenie.Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                    EditObjectZariadenie.EvidencneCislo = cisloText
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                    ' K cislu vybratemu z IdOrganizacie sa doplni kontrolna cislica EAN
                    Dim cislo As String = DataSpolFun.DoplnEanOver(EditUnitOfWork, SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue.ToString, Nothing, New Tuple(Of Type, String)(GetType(tZariadenie), tZariadenie.Fields.EvidencneCislo.PropertyName))

                    ' If DoplnEanOver returns Nothing, the four digits without the check digit
                    ' remain the evidence number.
                    If cislo IsNot Nothing Then
                        EditObjectZariadenie.EvidencneCislo = cislo
                        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = EditObjectZariadenie.EvidencneCislo
                    End If

                End If
            End If
        End If
    End Sub

    Private Function VratCislo(znak As Char) As Char
        If znak >= "0"c AndAlso znak <= "9"c Then
            Return znak
        Else
            Return CChar(String.Empty)
        End If
    End Function

    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' The title is built from the parts that are set, for example "Zariadenie / Org / Site /
    ''' Location". An empty lookup adds no part and no extra slash.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim Organizacia As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, Organizacia.Nazov)
        End If

        If MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim Prevadzka As tPrevadzka = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, Prevadzka.Nazov)
        End If
        If MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim Umiestnenie As tUmiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, Umiestnenie.Popis)
        End If
    End Sub

    Private Sub PopisSchopny()

    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()

    End Sub

    Private Sub EditNezaradeneVTZ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        PopisSchopny()
    End Sub

    ''' <summary>
    ''' Definitions are generated from the group chosen now. That group is then locked through
    ''' ZmenaRiadkovGridu, so the definitions and the group stay consistent.
    ''' </summary>
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieNezaradene", CType(EditObject, tZariadenie).Skupina,
                                                             CType(EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok)

    End Sub

    ''' <summary>
    ''' The group lookup stays editable only while there are no inspection definitions. If the
    ''' collection is Nothing, its state is left unchanged.
    ''' </summary>
    Public Sub EditNezaradeneVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject IsNot Nothing Then
            Dim DefPrehliadok As XPCollectionSun = CType(EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok
            If DefPrehliadok IsNot Nothing Then
                ' Count < 1 means the list is empty. One definition is enough to lock the group.
                If DefPrehliadok.Count < 1 Then
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True

                Else
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


End Class
End Namespace
