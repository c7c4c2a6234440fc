' Configures a DevExpress grid panel of cases (tPripad) per case type (Typ) and per deployment
' flag read from SpolocneAppData. The constructor sets fixed defaults and wires the costs
' drop-down menu. PoInit builds the filter criteria and toggles bar items before and after calling
' the base PoInit. Load, at runtime only, inserts flag-specific buttons into BarHlavny or
' registers print reports. When an edit form opens for a new case, PredEditFormShow stamps Typ on
' it, applies a pending template and, after an Outlook drop, fills it from the saved mail, while
' Disposed unhooks the handlers.
Option Strict On
Option Explicit On

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars

Partial Public Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha

    ''' <summary>
    ''' Its visibility is set in Load from the ObneDorDat flag and the current user's
    ''' "WebIdentifikacia" access.
    ''' </summary>
    Friend WithEvents btnExternyPristupLorvaZa As New DevExpress.XtraBars.BarButtonItem

    Private WithEvents gridViewPodpripady As bGridView

    ''' <summary>
    ''' CType throws InvalidCastException if oAplikaciaWin is not an AplikaciaWinEcoSun.
    ''' </summary>
    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(oAplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    Public Sub New()
        JeGlobalny = True
        ZobrazovatVyberTypu = False

        ' With no template selected, PredEditFormShow skips template application until
        ' VybranaSablona is set again.
        VybranaSablona = Nothing


        AkyModulViditelnost = "CrmModulyProjekty"

        InitializeComponent()
        ' The ? is a positional parameter filled with the category Oid when the criteria is used.
        PodmienkaKategoria = "Kategoria.Oid=?"

        BarEditItemTypPripadu.Visibility = BarItemVisibility.Never
        BarEditItemDatumy.Caption = My.Resources.Pro_uPanelGridProjekt_VyberObdobiaPodlaTerminuPripadu

        ' The menu is built on the grid's bar manager and serves as the drop-down of
        ' BarButtonItemTrovaSpis; its click is routed to BarButtonTrovy_ItemClick, and Disposed
        ' removes that handler again.
        lNewButtonMenuTrovy = New ButtonMenuTrovy(BarManagerGrid)

        AddHandler lNewButtonMenuTrovy.ClickMenuTrov, AddressOf BarButtonTrovy_ItemClick
        BarButtonItemTrovaSpis.DropDownControl = lNewButtonMenuTrovy


    End Sub

    Private Sub uPanelGridProjekt_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If IsDisposed Then
            Exit Sub
        End If
        ' Detaches the edit-form hook and the menu click handler so the panel is not kept alive
        ' through them.
        RemoveHandler PredEditFormShow, AddressOf uPanelGridUloha_PredEditFormShow
        RemoveHandler lNewButtonMenuTrovy.ClickMenuTrov, AddressOf BarButtonTrovy_ItemClick
        lNewButtonMenuTrovy = Nothing
    End Sub
    ''' <summary>
    ''' Only the six listed case types change the color; any other Typ, such as Nič, leaves
    ''' BarBackgroundColor as it was.
    ''' </summary>
    Public Overrides Sub SetBarBackgroundColor()
        Select Case Typ
            Case eTypPripadu.Obchod
                BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadObchod
            Case eTypPripadu.Projekt
                BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadProjekt
            Case eTypPripadu.Servis
                BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadServis
            Case eTypPripadu.Schvaľovanie
                BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadSchvalovanie
            Case eTypPripadu.Zákazka
                BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadZakazka
            Case eTypPripadu.Reklamácia
                BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPripadReklamacia
        End Select
    End Sub
    Private Sub uPanelGridProjekt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, where ParentForm is not a bXtraForm and the casts below would
        ' throw.
        If Not Systemove.IsDesignMode Then

            NastavTreeBarItems(My.Resources.Strom_prípadu, 4)


            Dim oAppData As AplikaciaDataEcosun = CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun)
            If Typ = eTypPripadu.Zákazka Then


                ' The loan buttons are only ever shown here for Zákazka panels; nothing in this
                ' method hides them otherwise.
                If ParentbXtraForm.AplikaciaData.DajViditelnost("FenrevelModulyZapozicky") Then
                    BarButtonItemGenZapoziky.Visibility = BarItemVisibility.Always
                    BarButtonItemStavZakZapo.Visibility = BarItemVisibility.Always
                    BarButtonItemKontrolaUzavZapoziciek.Visibility = BarItemVisibility.Always
                End If
                If oAppData.SpolocneAppDataEcoSun.ZenvoLor Then
                    btnPrepocitatHodnotyZapoziciekZaSklady.Visibility = BarItemVisibility.Always
                Else
                    btnPrepocitatHodnotyZapoziciekZaSklady.Visibility = BarItemVisibility.Never
                End If
            End If

            ' The flags form one ElseIf chain, so only the first true flag adds its buttons. The
            ' Insert indexes are positions in BarHlavny.ItemLinks, so the Brarotor buttons at 12
            ' to 15 appear consecutively in that order.
            If CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Cyreza Then
                BarButtonItemCasovOSProjktUdalosti.Visibility = BarItemVisibility.Always
                BarHlavny.ItemLinks.Insert(5, BarButtonItemCasovOSProjktUdalosti)

            ElseIf CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.ElraRel Then
                BarButtonItemSkontrolovatLicencie.Visibility = BarItemVisibility.Always
                BarHlavny.ItemLinks.Insert(12, BarButtonItemSkontrolovatLicencie)

            ElseIf CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
                BarButtonItemZmenitStav.Visibility = BarItemVisibility.Always
                BarHlavny.ItemLinks.Insert(12, BarButtonItemZmenitStav)
                BarButtonItemZmenitObchodnika.Visibility = BarItemVisibility.Always
                BarHlavny.ItemLinks.Insert(13, BarButtonItemZmenitObchodnika)
                BarButtonItemZmenitOrganizaciu.Visibility = BarItemVisibility.Always
                BarHlavny.ItemLinks.Insert(14, BarButtonItemZmenitOrganizaciu)
                BarButtonItemCenovaPonuka.Visibility = BarItemVisibility.Always
                BarHlavny.ItemLinks.Insert(15, BarButtonItemCenovaPonuka)

            ElseIf CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Fibra Then
                BarButtonItemObjednavkovyList.Visibility = BarItemVisibility.Always
                BarHlavny.ItemLinks.Insert(12, BarButtonItemObjednavkovyList)
            ElseIf CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik And Not CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then

                ' Is compares the exact runtime type, so the search box is added for GridProjekt
                ' itself and not for forms derived from it.
                If ParentForm.GetType Is GetType(GridProjekt) Then

                    BarEditItemHladaSpis.Visibility = BarItemVisibility.Always
                    BarHlavny.ItemLinks.Insert(0, BarEditItemHladaSpis)
                    ' The search covers the case's own fields plus collection conditions over
                    ' related organizations and attachment file names.
                    BarEditItemHladaSpis.SetParams("Popis, Cislo, Organizacia.Nazov, SuvisiaceOrganizacie[Cislo Like ?], SuvisiaceOrganizacie[Organizacia.Nazov Like ?], Prilohy[NazovSuboru Like ?]", GridControl)

                End If

                If CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                    BarButtonItemTrovaSpis.Visibility = BarItemVisibility.Never
                    BarHlavny.ItemLinks.Insert(1, BarButtonItemTrovaSpis)
                Else
                    BarButtonItemTrovaSpis.Visibility = BarItemVisibility.Always
                    BarHlavny.ItemLinks.Insert(1, BarButtonItemTrovaSpis)
                End If

                ' Removing before adding keeps a single DoubleClick subscription if Load runs more
                ' than once.
                RemoveHandler GridControl.DoubleClick, AddressOf GridControl_Click
                AddHandler GridControl.DoubleClick, AddressOf GridControl_Click

            Else

                ' Reached only when none of the flags above holds; the two project reports are
                ' registered for printing.
                PrintReports.Add("Opis_projektu", New ObjektTlace("rpt_OpisProjekt", False, True))
                PrintReports.Add("Pracovný_list", New ObjektTlace("rpt_PracovnyList", False, True))

            End If

            ' AndAlso skips the user access lookup entirely when ObneDorDat is off.
            If oAppData.SpolocneAppData.ObneDorDat AndAlso CBool(oAppData.AktualnyUzivatel.Pristup("WebIdentifikacia")) Then
                btnExternyPristupLorvaZa.Visibility = BarItemVisibility.Always
            Else
                btnExternyPristupLorvaZa.Visibility = BarItemVisibility.Never
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only for EditProjekt or EditPripadBase forms opened in Novy mode; the case object is
    ''' taken from whichever form type it is.
    ''' </summary>
    Private Sub uPanelGridUloha_PredEditFormShow(EditFormular As _frmEditDetail) Handles MyBase.PredEditFormShow
        If TypeOf EditFormular Is EditProjekt OrElse TypeOf EditFormular Is EditPripadBase Then
            If EditFormular.EditMod = EditMod.Novy Then
                Dim oPripad As tPripad

                If TypeOf EditFormular Is EditProjekt Then
                    oPripad = CType(EditFormular, EditProjekt).EditObjectProjekt
                Else
                    oPripad = CType(EditFormular, EditPripadBase).EditObjectPripad
                End If

                ' With Typ = Nič the new case keeps whatever type the form already gave it.
                If Typ <> eTypPripadu.Nič Then


                    ' Under Brarotor the panel's own Typ is overwritten, not just the new case, so
                    ' later new cases and anything else that reads Typ see Obchod.
                    If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
                        Typ = eTypPripadu.Obchod
                    End If

                    ' For EditProjekt the type combo on the form is set to the same value so the
                    ' form shows the stamped type.
                    oPripad.Typ = Typ
                    If TypeOf EditFormular Is EditProjekt Then
                        CType(EditFormular, EditProjekt).ImageComboBoxEditTyp.EditValue = Typ
                        CType(EditFormular, EditProjekt).ImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
                    End If
                End If
                oPripad.NastavenySaveDelete = False

                EditFormular.NastavOpravneniaOpravaNovy()

                ' The template is fetched again by Oid from the edit form's unit of work so it
                ' belongs to the same session as the new case, then cleared so it is applied just
                ' once.
                If VybranaSablona IsNot Nothing Then

                    Dim oUow As UnitOfWorkSun = EditFormular.EditUnitOfWork
                    VybranaSablona = CType(oUow.GetObjectByKey(GetType(tPredpisPripad), VybranaSablona.Oid), tPredpisPripad)

                    oPripad.AplikujSablonu(VybranaSablona, True)
                    VybranaSablona = Nothing

                End If
                ' Attachments from the dropped Outlook item are saved first and their descriptions
                ' then fill the case; resetting AktualnyDrop keeps later new cases from being
                ' treated as drops.
                If AktualnyDrop = DropType.Outlook Then
                    Dim LNewSavedFiles As IReadOnlyList(Of SavedOutlookFile) = oPripad.Prilohy.AddOutlookItems(EditFormular.EditUnitOfWork, oAplikaciaData, oPripad)
                    Me.NaplnPripadzMailu(oPripad, LNewSavedFiles)
                    AktualnyDrop = DropType.None
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Does nothing for a null or empty list and uses only the first saved file: its Description
    ''' becomes Popis, and a non-empty sender mail is used to look up the organization in the case's
    ''' own unit of work.
    ''' </summary>
    Private Sub NaplnPripadzMailu(Pripad As tPripad, savedfiles As IReadOnlyList(Of SavedOutlookFile))
        If savedfiles IsNot Nothing AndAlso savedfiles.Count > 0 Then

            Dim _savedfile As SavedOutlookFile = savedfiles(0)
            Pripad.Popis = _savedfile.Description

            Dim LMail As String = _savedfile.Mail
            If LMail.IsNotEmpty() Then
                Pripad.Organizacia = VyberOrganizaciu(Pripad.Uow, LMail)
            End If

        End If
    End Sub

    Public Overrides Sub posliEmailom()
        ' Sending is delegated to the main form with the current grid view.
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, GridView)
    End Sub


    Private Sub BarButtonItem1_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        ' The Zenrolia flag is passed through as the last argument, the only difference between
        ' the two calls.
        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zenrolia Then
            frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, True)

        Else
            frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)

        End If
    End Sub

    Public Overrides Sub PoInit()
        ' The enum is cast to Integer for the parameter, so the criteria compares the stored
        ' numeric type.
        CriteriaTypPripadu = CriteriaOperator.Parse("Typ=?", CType(Typ, Integer))

        With CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData
            If .Welnedor = True Then
                If oAplikaciaData.AktualnyUzivatel.StatusUzivatela = eStatusUzivatela.Pravnik Then
                    ' Contains is a substring match on the DalsiZodpovedni text, so under Welnedor
                    ' a lawyer only sees cases whose list includes their Oid as text.
                    CriteriaTypPripadu = CriteriaOperator.And(CriteriaTypPripadu, CriteriaOperator.Parse(String.Format("Contains({0},?)", "DalsiZodpovedni"), oAplikaciaData.AktualnyUzivatel.Oid.ToString))
                End If
            End If

            ' Under AldeRix the category-code filter is added only when oTypNosica is set, and
            ' four AldeRix tools are shown; otherwise four export and import buttons are hidden.
            If .AldeRix Then
                If oTypNosica IsNot Nothing Then
                    CriteriaTypPripadu = CriteriaOperator.And(CriteriaTypPripadu, CriteriaOperator.Parse("Kategoria.Kod=?", oTypNosica.Kod))
                End If
                BarButtonItemBilancia.Visibility = BarItemVisibility.Always
                BarButtonItemAktualizujHierarchiu.Visibility = BarItemVisibility.Always
                BarButtonItemPrepocetNakladov.Visibility = BarItemVisibility.Always
                BarButtonItemZmenaTypu.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemAldeRixExportHTML.Visibility = BarItemVisibility.Never
                BarButtonItemAldeRixExportOffline.Visibility = BarItemVisibility.Never
                BarButtonItemOpakovaneNosice.Visibility = BarItemVisibility.Never
                BarButtonItemImportNosicovPST.Visibility = BarItemVisibility.Never
            End If
        End With

        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Valretor Then
            BarButtonItemZapisatDoSF.Visibility = BarItemVisibility.Always
            BarButtonItemZadatSalesforce.Visibility = BarItemVisibility.Always
        End If

        ' Three parameters: cases created by someone but assigned to another person, or whose
        ' SledujuOid text contains the value, since the LIKE wraps it in % on both sides.
        PodmienkaZadal = "([Vytvoril.Oid] = ? AND [Zodpovedny.Oid] <> ?) or SledujuOid like '%'+?+'%'"

        ' The type criteria and PodmienkaZadal are assigned before the base call; the image
        ' columns and popup items are added after it.
        MyBase.PoInit()

        ' Image names are listed for the enum columns, with Typ loaded through the project
        ' resources and Priorita given no resource manager.
        Me.AddImageComboPicturesInColumnEnum("Priorita", GetType(EnumPriorita), {"prior0", "prior1", "prior2"}, Nothing)

        Me.AddImageComboPicturesInColumnEnum("Typ", GetType(eTypPripadu), {"Project_Centre1", "BO_Lead", "BO_servis", "document-check", "zakazka", "reklamacia"}, My.Resources.ResourceManager)


        BPopupMenuGrid.InsertItem(Nothing, BarButtonItemSprava)

        BarButtonItemStromUlohy.Caption = My.Resources.Strom_úloh_k_prípadu
        BPopupMenuGrid.InsertItem(Nothing, BarButtonItemStromUlohy)

        ' Mass change is offered outside single-record mode; under Pravnik without Welnedor the
        ' base double-click is turned off, the same combination for which Load attaches
        ' GridControl_Click.
        If Rezim <> ePanelRezim.JedenZaznam Then
            BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
            If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik = True AndAlso CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor = False Then
                NieBaseGridDvojklik = True

            End If
        End If
        ' Under Zaldera the panel switches to a tree view, which InitTreeView sets up.
        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
            JeTreeView = True
            InitTreeView()
        End If

        If Typ = eTypPripadu.Servis Then
            BarButtonItemZmenaDatumovNaType202.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemZmenaDatumovNaType202.Visibility = BarItemVisibility.Never
        End If


        ' The ?. passes Nothing when EditPripad is null; one check drives both SMS buttons.
        Dim canCrmSendSms As Boolean = parCrmXapi.MozemPonukatPosielanieSMS(CType(EditPripad, XpoEcoSun)?.Uow)
        btnOdoslatSmsPomocouSablony.Visibility = If(canCrmSendSms, BarItemVisibility.Always, BarItemVisibility.Never)

        btnOdoslatSmsPomocouPredvolenejSablony.Visibility = If(canCrmSendSms, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub


End Class
