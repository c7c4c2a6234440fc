' Sets up the edit form for a warehouse record (tSklad). The constructor that takes edit
' parameters calls InitProperties, which pairs each editor with a property of the record being
' edited. It also shows, hides or disables parts of the layout according to global settings and
' licence flags read from AplikaciaData. Some editors are bound only when their feature is on, so
' a hidden feature leaves its editor unbound. After all bindings, InitProperties calls four
' further setup routines in a fixed order, with NastavMini last.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Design
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports rLayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditSklad
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' Calls only InitializeComponent and skips InitProperties, so a form built this way has no
    ''' bindings and no settings-driven visibility.
    ''' </summary>
    Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base constructor gets the edit parameters before the components exist; InitProperties
    ''' runs last because it uses both the designer controls and the base's AplikaciaData and
    ''' EditObject.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()

        InitProperties()

    End Sub

    ''' <summary>
    ''' Returns the base's AplikaciaData as AplikaciaDataEcosun so the EcoSun settings (Nastavenia,
    ''' Licencie, SpolocneAppDataEcoSun) can be read without casts at each use.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Returns the base's EditObject as tSklad, the record type every binding below refers to.
    ''' </summary>
    Private ReadOnly Property EditObjekt() As tSklad
        Get
            Return EditObject
        End Get
    End Property


    Private Sub InitProperties()
        ' Stored before any binding so that everything below sees the global Oasis settings.
        NastaveniaOasis = ADE.Nastavenia.GlobalOasis

        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoCheckEdit(BCheckEditNeviazany, tSklad.FieldNames.Neviazany)
        BindXpoCheckEdit(BCheckEditAutomatickyZaviest, "AutomatickyZakladatKarty")
        BindXpoCheckEdit(BCheckEditRiadenyObjednavkami, tSklad.FieldNames.RiadenyObjednavkami)
        BindXpoCheckEdit(BCheckEditNezavislaDPH, tSklad.FieldNames.NezavislaSadzbaDPH)
        BindXpoCheckEdit(BCheckEditVyrobny, tSklad.FieldNames.Vyrobny)
        BindXpoCheckEdit(BCheckEditNezavislePriemCeny, tSklad.FieldNames.NezavislePriemerneCeny)

        If ADE.Nastavenia.Global.FenrevelModulyViacnasobnePozicie Then
            BindXpoCheckEdit(BCheckEditViacSkladovePozicie, tSklad.FieldNames.ViacnasobneSkladovePozicie)
            layViacnasobneSkladovePozicie.ContentVisible = True
            layViacSkladovePozicieAlgoritmusVydaj.ContentVisible = True
        Else
            layViacnasobneSkladovePozicie.ContentVisible = False
            layViacSkladovePozicieAlgoritmusVydaj.ContentVisible = False
        End If

        If ADE.Nastavenia.Global.FenrevelModulyZapozicky Then
            BindXpoCheckEdit(BCheckEditZapozickovy, tSklad.FieldNames.Zapozickovy)
            LayoutControlItemZapozicky.ContentVisible = True
        Else
            LayoutControlItemZapozicky.ContentVisible = False
        End If

        ' Uses And rather than AndAlso, so both operands are evaluated. The OOPP flag is bound and
        ' shown only when the module is on and the licence is not Mini.
        If ADE.Nastavenia.Global.ProModulyOOPP And Not Licencie.Mini Then
            BindXpoCheckEdit(BCheckEditOOPP, tSklad.FieldNames.OOPP)

            layOOPP.ContentVisible = True
        Else
            layOOPP.ContentVisible = False
        End If


        If Not ADE.Nastavenia.Global.FenrevelModulyVyroba Then
            BLayoutControlItem2.ContentVisible = False
        End If

        ' Nothing as the criteria means these lookups list every HS code and warehouse group.
        BindXpoLookupView(BLookUpEditHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HS!", New String() {"Cislo", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditSkupina, "Nazov", GetView(Of tSkladSkupina)(Nothing, Nothing), "Skupina!", New String() {"Nazov"}, 0)

        ' Under the AppJU licence, the stock and acquisition lookups switch from analytic accounts
        ' to cash-journal movements. The six other account lookups are hidden, disabled and left
        ' unbound.
        If ADE.Licencie.AppJU Then
            SimpleLabelItem1.Text = "Pohyb PD"
            BindXpoLookupView(BLookUpEditUcetSklad, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "PV"), eJUPV.PV), Nothing), "PohybCleneniePrijem!", New String() {"DruhPohybu", "NazovPohybu"}, 0)
            BindXpoLookupView(BLookUpEditUcetObst, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "PV"), eJUPV.PD), Nothing), "PohybClenenieVydaj!", New String() {"DruhPohybu", "NazovPohybu"}, 0)

            LayoutControlItem5.Text = "Výdavok"
            LayoutControlItem9.Text = "Príjem"

            LayoutControlItem6.ContentVisible = False
            LayoutControlItem7.ContentVisible = False
            LayoutControlItem8.ContentVisible = False
            LayoutControlItem10.ContentVisible = False
            LayoutControlItem11.ContentVisible = False
            LayoutControlItem12.ContentVisible = False

            BLookUpEditUcetNakl.Enabled = False
            BLookUpEditUcetVynos.Enabled = False
            BLookUpEditUcet1.Enabled = False
            BLookUpEditUcet2.Enabled = False
            BLookUpEditUcet3.Enabled = False
            BLookUpEditUcet4.Enabled = False

        Else
            ' Outside AppJU, all eight account lookups bind to tUcetAnalytika rows filtered by the
            ' shared DajCriteriaAnalytUcet criteria.
            BindXpoLookupView(BLookUpEditUcetSklad, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetSkladovy!", New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(BLookUpEditUcetObst, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetObstarania!", New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(BLookUpEditUcetNakl, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetNakladovy!", New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(BLookUpEditUcetVynos, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetVynosovy!", New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(BLookUpEditUcet1, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "Ucet1!", New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(BLookUpEditUcet2, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "Ucet2!", New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(BLookUpEditUcet3, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "Ucet3!", New String() {"Ucet", "Nazov"}, 0)
            BindXpoLookupView(BLookUpEditUcet4, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "Ucet4!", New String() {"Ucet", "Nazov"}, 0)

        End If

        ' The order (Zakazka) lookup uses a tPripad query narrowed by GetZakazkyWhere. Its display
        ' member and columns come from SpolFunES, so they follow the application data.
        Dim qZakazka = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad)())

        BindSearchLookUpEditLinq(BSearchLookUpEditZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), qZakazka, "Zakazka!", SpolFunES.GetStlpcePripad(AplikaciaData), 750, 0)




        ' Both stock-limit settings use the eSkladPovolit enum. The last argument is False in
        ' every enum binding in this method.
        BindImageComboBoxEditEnum(BImageComboBoxPovolitVydajPodDisp, GetType(eSkladPovolit), tSklad.FieldNames.PovolitVydatNadDispStav, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPovolitVydajPodOkstav, GetType(eSkladPovolit), tSklad.FieldNames.PovolitZaporNaSklade, False)

        BindImageComboBoxEditEnum(BImageComboBoxEditPovolitObjOkstav, GetType(eSkladAnoNie), "ObjDoOkamzitehoStavu", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj, GetType(tSklad.eViacnasobneSkladovePozicieAlgoritmusVydaj), "ViacnasobneSkladovePozicieAlgoritmusVydaj", False)

        BindXpoTextEdit(BMemoEditNotifikacie, "NotifikaciaMail")

        BindSearchLookUpEditLinq(BSearchLookUpEditLinqOrg, "Nazov", GetQuery(Of tOrganizacia)(), "Organizacia!", New String() {"Nazov"}, 750, 0)

        BindImageComboBoxEditEnum(BImageComboBoxEditPredvolenyTypKarty, GetType(eTypKarty), "TypKarty", False)

        BImageComboBoxEditPredvolenyTypKarty.OdstranItem(eTypKarty.Material, eTypKarty.Materialova_karta_odpadu, eTypKarty.Vyrobok, eTypKarty.Material_karta_remanentu, eTypKarty.Všetky)
        If Not AplikaciaData.DajViditelnost("FenrevelModulyVyroba") Then BImageComboBoxEditPredvolenyTypKarty.OdstranItem(eTypKarty.Nestandartizovany)


        ' The collection is built on EditUnitOfWork, so the chosen card group comes from the same
        ' XPO session as the edited record.
        BindXpoLookup(BLookUpEditPredvolenaTovarovaSkupina, "Skupina", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tKartaSkupina)), "KartaSkupina!", "Skupina", "Nazov")

        ' The five warehouse-purpose flags are bound and shown only when finished-goods dispatch
        ' follows orders. Otherwise their items are hidden (Never) and the editors stay unbound.
        If ADE.Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok Then
            BindXpoCheckEdit(BCheckEditSkladHotovychVyrobkov, tSklad.FieldNames.SkladHotovychVyrobkov)
            BindXpoCheckEdit(BCheckEditSkladHotovychVolnychVyrobkov, tSklad.FieldNames.SkladHotovychVolnychVyrobkov)
            BindXpoCheckEdit(BCheckEditSkladMaterialuASurovin, tSklad.FieldNames.SkladMaterialuASurovin)
            BindXpoCheckEdit(BCheckEditSkladPolotovarov, tSklad.FieldNames.SkladPolotovarov)
            BindXpoCheckEdit(BCheckEditSkladPripravkov, tSklad.FieldNames.SkladPripravkov)

            BLayoutControlItemSkladHotovychVyrobkov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemSkladHotovychVolnychVyrobkov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemSkladMaterialuASurovin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemSkladPolotovarov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemSkladPripravkov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemSkladHotovychVyrobkov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemSkladHotovychVolnychVyrobkov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemSkladMaterialuASurovin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemSkladPolotovarov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemSkladPripravkov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The central-warehouse flag and the asset settings below are bound whatever the settings
        ' are.
        BindXpoCheckEdit(BCheckEditSkladCentraly, tSklad.FieldNames.SkladCentraly)

        BindXpoCheckEdit(BCheckEditMajetkovySklad, tSklad.FieldNames.MajetkovySklad)
        ' Both asset-movement lookups show the computed $KodNazov column before the code and name
        ' fields.
        BindXpoLookupView(BLookUpEditDruhPohybuZaradenie, "KodNazov", GetView(Of tDruhPohybuMajetok)(Nothing, Nothing), "DruhPohybuMajetokZaradenie!", New String() {"$KodNazov", tDruhPohybuMajetok.FieldNames.Kod, tDruhPohybuMajetok.FieldNames.Nazov}, 0)
        BindXpoLookupView(BLookUpEditDruhPohybuVyradenie, "KodNazov", GetView(Of tDruhPohybuMajetok)(Nothing, Nothing), "DruhPohybuMajetokVyradenie!", New String() {"$KodNazov", tDruhPohybuMajetok.FieldNames.Kod, tDruhPohybuMajetok.FieldNames.Nazov}, 0)

        BindXpoLookupView(BLookUpEditUcetMajetku, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetMajetku!", New String() {"Ucet", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditUcetOdpisov, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetOdpisov!", New String() {"Ucet", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditUcetOpravok, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetOpravok!", New String() {"Ucet", "Nazov"}, 0)

        BindXpoLookupView(Me.BLookUpEditDanovaSkupina, tDanovaOdpisSkupinaMajetok.FieldNames.OdpisovaSkupina, Me.GetView(Of tDanovaOdpisSkupinaMajetok)(Nothing, Nothing), "DanovaSkupina!", New String() {tDanovaOdpisSkupinaMajetok.FieldNames.OdpisovaSkupina, tDanovaOdpisSkupinaMajetok.FieldNames.DobaOdpisovania}, 0)
        BindXpoLookupView(Me.BLookUpEditUctovnaSkupina, tUctovnaOdpisSkupinaMajetok.FieldNames.OdpisovaSkupina, Me.GetView(Of tUctovnaOdpisSkupinaMajetok)(Nothing, Nothing), "UctovnaSkupina!", New String() {tUctovnaOdpisSkupinaMajetok.FieldNames.OdpisovaSkupina, tUctovnaOdpisSkupinaMajetok.FieldNames.DobaOdpisovania}, 0)

        BindCheckedComboBox(BCheckedComboBoxEditStavyPreTSNaEshop, New XPCollectionSun(Of tKartaSkupina)(EditUnitOfWork), tKartaSkupina.FieldNames.Skupina, tKartaSkupina.FieldNames.Oid, tDataEditBase.FieldNames.ZoznamTSpreStavyNaEshop)
        If Not AplikaciaData.SpolocneAppData.Baz Then
            layStavyPreTovaroveSkupinyNaEshop.Visibility = rLayoutVisibility.Never
        End If

        BindXpoTextEdit(BCalcEditIndividZlavaNaPolMaxHodnota, tDataEditBase.FieldNames.IndividZlavaPolMaxHodnota)

        ' With Dates on, the price-on-document item and the price range are shown and bound.
        ' OdstranCenoveHladiny runs after the enum binding so it trims that enum's items. With
        ' Dates off, the same items are hidden and their editors stay unbound.
        If ADE.SpolocneAppDataEcoSun.Dates Then
            Call {LayoutControlItemCenyNaDokladeShop}.SetVisibility(True, True)
            BindImageComboBoxEditEnum(BEnumGridLookUpEditVydavatZaCenu, GetType(eAkaCenaTyp), "AkaCena", False)
            OdstranCenoveHladiny(BEnumGridLookUpEditVydavatZaCenu)

            Call {layPredajneCenyOd, layPredajneCenyDo}.SetVisibility(True, True)
            BindXpoTextEdit(BCalcEditPredajneCenyOd, tSklad.FieldNames.PredajneCenyOd)
            BindXpoTextEdit(BCalcEditPredajneCenyDo, tSklad.FieldNames.PredajneCenyDo)
        Else
            Call {LayoutControlItemCenyNaDokladeShop}.SetVisibility(False, False)
            Call {layPredajneCenyOd, layPredajneCenyDo}.SetVisibility(False, False)
        End If

        If ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then BLayoutControlItem2.ContentVisible = False

        ' The transport group, together with the API key and demo-URL flag, is bound and shown
        ' only for GLS. Otherwise the whole group is hidden.
        If ADE.SpolocneAppData.GLS Then
            BLayoutControlGroupPreprava.Visibility = rLayoutVisibility.Always
            BindXpoTextEdit(TextEditApiKluc, tSklad.FieldNames.CalririoAPIKey)
            BindXpoCheckEdit(Me.CheckEditPouziDemo, tSklad.FieldNames.CalririoUseDemoUrl)
        Else
            BLayoutControlGroupPreprava.Visibility = rLayoutVisibility.Never
        End If

        ' These four calls run after every binding and visibility choice above, so any visibility
        ' they set overrides what InitProperties set.
        InitPanels()

        NastavAkNeviazanySklad()
        NastavAkMajetkovy()
        NastavMini()
    End Sub



End Class
End Namespace
