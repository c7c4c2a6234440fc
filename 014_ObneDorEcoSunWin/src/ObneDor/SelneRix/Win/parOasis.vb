' Builds one settings page, an inherited _parSelneRix, by binding its editors to properties of
' NastaveniaOasisGlobal, NastaveniaOasisUzivatel and, for one lookup, NastaveniaUzivatel. The
' constructor only creates the designer controls. All binding happens in the Load handler, which
' skips everything in design mode and otherwise binds in a fixed sequence: enum editors, price
' currencies, stock switches, lookups, warehouses, document types per movement type, and the
' touch-register profile. DajVsetkyTypyDokladov loads the valid document types once, and
' BindCheckedComboBoxPreTypDokladu filters that shared collection separately for each movement
' type. NastavMini runs last and hides layout items under the Mini licence.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class parOasis
    Inherits _parSelneRix


    ''' <summary>
    ''' The parameter goes to the base constructor first; InitializeComponent then creates the
    ''' controls that parOasis_Load binds later.
    ''' </summary>
    Public Sub New(ByVal lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Overrides the base check with an unconditional True, so no value on this page is checked
    ''' here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Nacita vsetky platne typy dokladov
    ''' </summary>
    Public Function DajVsetkyTypyDokladov() As XPCollectionSun(Of tDokladTyp)
        ' A Neplatny value of null counts as valid, just like False, and results are sorted by Kod
        ' ascending. The query uses the user settings' Uow, the same unit of work Load uses for
        ' its other lookups. Each call builds a new collection.
        Return New XPCollectionSun(Of tDokladTyp)(NastaveniaOasisUzivatel.Uow,
                                                  (CriteriaOperator.Parse("(isnull(Neplatny) OR Neplatny = False)")),
                                                  New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))

    End Function

    ''' <summary>
    ''' Binds a checked combo to one movement type's document types: the editor shows KodNazov,
    ''' stores Oid, and writes the checked values to the lDataMember property of
    ''' NastaveniaOasisUzivatel.
    ''' </summary>
    Private Sub BindCheckedComboBoxPreTypDokladu(lCheckedComboBoxEdit As bCheckedComboBoxEdit, typyDokladov As XPCollectionSun(Of tDokladTyp),
                                                 lDataMember As String, tpoh As eTpoh)
        Dim lFilteredTypyDokladov As List(Of tDokladTyp)

        ' VytvoritTypy carries the movement type, so its JeTypPohybu can serve as the Where
        ' predicate. For example, with Tpoh = eTpoh.VE only the types for which JeTypPohybu
        ' returns True reach the combo.
        Dim vt As New VytvoritTypy
        vt.Tpoh = tpoh
        ' Where does not change the shared collection. ToList builds a separate list for each
        ' caller, so the eight calls in Load can reuse one typyDokladov.
        lFilteredTypyDokladov = typyDokladov.Where(AddressOf vt.JeTypPohybu).ToList

        SpolFun.BindCheckedComboBox(lCheckedComboBoxEdit, lFilteredTypyDokladov, "KodNazov", "Oid", lDataMember,
                                    NastaveniaOasisUzivatel)
        ' Refreshed after binding so the editor reflects the stored value with the filtered items
        ' in place.
        lCheckedComboBoxEdit.RefreshEditValue()
    End Sub

    ''' <summary>
    ''' Order matters here: all bindings are made first, then OznacGlobalnePrvky and NastavMini run
    ''' on the finished layout.
    ''' </summary>
    Private Sub parOasis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lXpc As XPServerCollectionSourceSun
        Dim lUow As UnitOfWorkSelneRix
        Dim lskladXpc As XPCollectionSun(Of tSklad)
        Dim typyDokladov As XPCollectionSun(Of tDokladTyp)

        ' Returns early in the designer, so no settings objects or units of work are touched at
        ' design time.
        If Systemove.IsDesignMode Then Return

        ' The editor is disabled but still bound by SetParams below, so it shows MetodaOcenovania
        ' without letting the user change it.
        BEnumGridLookUpEditMetodaOcenovania.Enabled = False

        ' Each SetParams call gets the editor, the settings object, the property name and the enum
        ' type that supplies the choices.
        SetParams(BEnumGridLookUpEditMetodaOcenovania, NastaveniaOasisGlobal, "MetodaOcenovania",
                  GetType(eMetodaOcenovania))

        ' The eight price-character editors follow one pattern: editor N is bound to
        ' CharakterCenyN on the global settings and uses eCharakterCeny.
        SetParams(BEnumGridLookUpEditCharakterCeny1, NastaveniaOasisGlobal, "CharakterCeny1",
                  GetType(eCharakterCeny))
        SetParams(BEnumGridLookUpEditCharakterCeny2, NastaveniaOasisGlobal, "CharakterCeny2",
                  GetType(eCharakterCeny))
        SetParams(BEnumGridLookUpEditCharakterCeny3, NastaveniaOasisGlobal, "CharakterCeny3",
                  GetType(eCharakterCeny))
        SetParams(BEnumGridLookUpEditCharakterCeny4, NastaveniaOasisGlobal, "CharakterCeny4",
                  GetType(eCharakterCeny))
        SetParams(BEnumGridLookUpEditCharakterCeny5, NastaveniaOasisGlobal, "CharakterCeny5",
                  GetType(eCharakterCeny))
        SetParams(BEnumGridLookUpEditCharakterCeny6, NastaveniaOasisGlobal, "CharakterCeny6",
                  GetType(eCharakterCeny))
        SetParams(BEnumGridLookUpEditCharakterCeny7, NastaveniaOasisGlobal, "CharakterCeny7",
                  GetType(eCharakterCeny))
        SetParams(BEnumGridLookUpEditCharakterCeny8, NastaveniaOasisGlobal, "CharakterCeny8",
                  GetType(eCharakterCeny))

        ' Rounding for sale and purchase prices has separate properties, each with a CM variant,
        ' and all four use eZaokruhlenie.
        SetParams(BEnumLookUpEditZaokruhlovaniePredajnychCien, NastaveniaOasisGlobal, "ZaokruhleniePredajnychCien",
                  GetType(eZaokruhlenie))
        SetParams(BEnumLookUpEditZaokruhlovaniePredajnychCienCM, NastaveniaOasisGlobal, "ZaokruhleniePredajnychCienCM",
                  GetType(eZaokruhlenie))
        SetParams(BEnumLookUpEditZaokruhlovanieNakupnychCien, NastaveniaOasisGlobal, "ZaokruhlenieNakupnychCien",
                  GetType(eZaokruhlenie))
        SetParams(BEnumLookUpEditZaokruhlovanieNakupnychCienCM, NastaveniaOasisGlobal, "ZaokruhlenieNakupnychCienCM",
                  GetType(eZaokruhlenie))

        ' Markup editor N is given Cena_N through Cena_8 plus zDokladu in its OdstranItem call.
        ' For editor 3 the arguments are Cena_3 to Cena_8 and zDokladu, so Cena_1 and Cena_2 are
        ' the only price levels not named. For editor 1 all eight levels are named.
        SetParams(BEnumGridLookUpEditPrirazkaC1, NastaveniaOasisGlobal, "PrirazkaCeny1", GetType(eCenoveHladiny))
        BEnumGridLookUpEditPrirazkaC1.OdstranItem(eCenoveHladiny.Cena_1, eCenoveHladiny.Cena_2,
                                                  eCenoveHladiny.Cena_3,
                                                  eCenoveHladiny.Cena_4, eCenoveHladiny.Cena_5, eCenoveHladiny.Cena_6, eCenoveHladiny.Cena_7,
                                                  eCenoveHladiny.Cena_8,
                                                  eCenoveHladiny.zDokladu)

        SetParams(BEnumGridLookUpEditPrirazkaC2, NastaveniaOasisGlobal, "PrirazkaCeny2", GetType(eCenoveHladiny))
        BEnumGridLookUpEditPrirazkaC2.OdstranItem(eCenoveHladiny.Cena_2, eCenoveHladiny.Cena_3,
                                                  eCenoveHladiny.Cena_4,
                                                  eCenoveHladiny.Cena_5, eCenoveHladiny.Cena_6, eCenoveHladiny.Cena_7, eCenoveHladiny.Cena_8,
                                                  eCenoveHladiny.zDokladu)

        SetParams(BEnumGridLookUpEditPrirazkaC3, NastaveniaOasisGlobal, "PrirazkaCeny3", GetType(eCenoveHladiny))
        BEnumGridLookUpEditPrirazkaC3.OdstranItem(eCenoveHladiny.Cena_3, eCenoveHladiny.Cena_4,
                                                  eCenoveHladiny.Cena_5,
                                                  eCenoveHladiny.Cena_6, eCenoveHladiny.Cena_7, eCenoveHladiny.Cena_8, eCenoveHladiny.zDokladu)

        SetParams(BEnumGridLookUpEditPrirazkaC4, NastaveniaOasisGlobal, "PrirazkaCeny4", GetType(eCenoveHladiny))
        BEnumGridLookUpEditPrirazkaC4.OdstranItem(eCenoveHladiny.Cena_4, eCenoveHladiny.Cena_5, eCenoveHladiny.Cena_6,
                                                  eCenoveHladiny.Cena_7, eCenoveHladiny.Cena_8, eCenoveHladiny.zDokladu)

        SetParams(BEnumGridLookUpEditPrirazkaC5, NastaveniaOasisGlobal, "PrirazkaCeny5", GetType(eCenoveHladiny))
        BEnumGridLookUpEditPrirazkaC5.OdstranItem(eCenoveHladiny.Cena_5, eCenoveHladiny.Cena_6, eCenoveHladiny.Cena_7,
                                                  eCenoveHladiny.Cena_8, eCenoveHladiny.zDokladu)

        SetParams(BEnumGridLookUpEditPrirazkaC6, NastaveniaOasisGlobal, "PrirazkaCeny6", GetType(eCenoveHladiny))
        BEnumGridLookUpEditPrirazkaC6.OdstranItem(eCenoveHladiny.Cena_6, eCenoveHladiny.Cena_7, eCenoveHladiny.Cena_8,
                                                  eCenoveHladiny.zDokladu)

        SetParams(BEnumGridLookUpEditPrirazkaC7, NastaveniaOasisGlobal, "PrirazkaCeny7", GetType(eCenoveHladiny))
        BEnumGridLookUpEditPrirazkaC7.OdstranItem(eCenoveHladiny.Cena_7, eCenoveHladiny.Cena_8,
                                                  eCenoveHladiny.zDokladu)

        SetParams(BEnumGridLookUpEditPrirazkaC8, NastaveniaOasisGlobal, "PrirazkaCeny8", GetType(eCenoveHladiny))

        ' For the last level only Cena_8 and zDokladu are passed, so Cena_1 to Cena_7 are not
        ' named.
        BEnumGridLookUpEditPrirazkaC8.OdstranItem(eCenoveHladiny.Cena_8, eCenoveHladiny.zDokladu)

        'otazka ci nastavovat len menu ktore je ine ako domace
        lXpc = New XPServerCollectionSourceSun(CType(NastaveniaOasisGlobal.Session, UnitOfWorkSelneRix), GetType(tMena))
        ' One server collection source over tMena is shared by all eight currency lookups. The
        ' property names, including their trailing "!", are passed to the binding as they stand.
        NastavCudziuMenuCeny(lXpc, "MenaCeny1!", BLookUpEditXpcMenaCeny1)
        NastavCudziuMenuCeny(lXpc, "MenaCeny2!", BLookUpEditXpcMenaCeny2)
        NastavCudziuMenuCeny(lXpc, "MenaCeny3!", BLookUpEditXpcMenaCeny3)
        NastavCudziuMenuCeny(lXpc, "MenaCeny4!", BLookUpEditXpcMenaCeny4)
        NastavCudziuMenuCeny(lXpc, "MenaCeny5!", BLookUpEditXpcMenaCeny5)
        NastavCudziuMenuCeny(lXpc, "MenaCeny6!", BLookUpEditXpcMenaCeny6)
        NastavCudziuMenuCeny(lXpc, "MenaCeny7!", BLookUpEditXpcMenaCeny7)
        NastavCudziuMenuCeny(lXpc, "MenaCeny8!", BLookUpEditXpcMenaCeny8)

        ' This flag decides which settings object holds the two stock-overrun switches. Both
        ' branches bind the same property names, PovolitVydatNadDispStav and PovolitZaporNaSklade,
        ' first to user settings and then to global settings.
        If NastaveniaOasisGlobal.VydajNadDispOkamStavUziv Then
            BCheckEditVydatViacAkoDispStav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue",
                    NastaveniaOasisUzivatel, "PovolitVydatNadDispStav", True))

            BCheckEditZapornyOkstav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue",
                    NastaveniaOasisUzivatel, "PovolitZaporNaSklade", True))

        Else
            BCheckEditVydatViacAkoDispStav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue",
                    NastaveniaOasisGlobal, "PovolitVydatNadDispStav", True))

            BCheckEditZapornyOkstav.DataBindings.Add(New System.Windows.Forms.Binding("EditValue",
                    NastaveniaOasisGlobal, "PovolitZaporNaSklade", True))
        End If

        ' lUow is used below for the HS and warehouse lookups, the allowed-warehouse list and the
        ' touch-profile lookup.
        lUow = NastaveniaOasisUzivatel.Uow

        ' The checkboxes and spin edit from here down to KorekciaPriCM bind straight to
        ' global-settings properties, with formatting enabled.
        BCheckEditObjDoOkstavu.DataBindings.Add(New Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal, _
                                                "ObjDoOkamzitehoStavu", True))

        BSpinEditKusyPocetDesMiest.DataBindings.Add(New Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal,
 "DesatinneMiestaPriMnozstve", True))


        BCheckEditViacMJ.DataBindings.Add(New Windows.Forms.Binding("EditValue",
                    NastaveniaOasisGlobal,
                    "ViacMJ", True))


        BCheckEditViacEAN.DataBindings.Add(New Windows.Forms.Binding("EditValue",
                    NastaveniaOasisGlobal,
                    "ViacEAN", True))

        CheckEditKorekciaCM.DataBindings.Add(New Windows.Forms.Binding("EditValue",
                    NastaveniaOasisGlobal,
                    "KorekciaPriCM", True))


        ' Unlike its neighbours, FiltrovatTypyPodlaHS is bound to the user settings.
        BCheckEditFiltrovatTypyPodlaHS.DataBindings.Add(New Windows.Forms.Binding("EditValue",
                                                                                    NastaveniaOasisUzivatel,
                                                                                    "FiltrovatTypyPodlaHS", True))

        BCheckEditKartaSuvisiace.DataBindings.Add(New Windows.Forms.Binding("EditValue", NastaveniaOasisGlobal,
                    "Suvisiace", True))

        ' Bound to SuvisiaceDoklady on global settings, with eSuvisiaceKartyDoklady supplying the
        ' choices.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditKartaSuvisiaceDoklady, GetType(eSuvisiaceKartyDoklady), "SuvisiaceDoklady",
                                          NastaveniaOasisGlobal)

        ' This lookup is bound to NastaveniaUzivatel, not NastaveniaOasisUzivatel. Its property
        ' name comes from _frmEditDetail.BindProperty("HS"), and it shows the Cislo and Nazov
        ' columns.
        SpolFun.BindXpoLookupView(BLookUpEditHS, "Cislo", DataSpolFun.GetView(Of tHS)(lUow, Nothing, Nothing),
                                  _frmEditDetail.BindProperty("HS"), {"Cislo", "Nazov"},
                                  NastaveniaUzivatel)

        ' Works like the HS lookup but on tSklad, and it is bound to NastaveniaOasisUzivatel.
        SpolFun.BindXpoLookupView(BLookUpEditSkladPredvoleny, "Cislo", DataSpolFun.GetView(Of tSklad)(lUow, Nothing, Nothing),
                                  _frmEditDetail.BindProperty("Sklad"), {"Cislo", "Nazov"},
                                  NastaveniaOasisUzivatel)

        ' Warehouses are sorted by Cislo. The checked combo displays Cislo, stores Oid and writes
        ' to PovoleneSklady on the user settings.
        lskladXpc = New XPCollectionSun(Of tSklad)(lUow)
        lskladXpc.Sorting = New SortingCollection(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditPovoleneSklady, lskladXpc, "Cislo", "Oid",
                                    "PovoleneSklady",
                                    NastaveniaOasisUzivatel)

        'set item dovysledneho stavu
        NastavItemObjDoOkstavu(BCheckEditZapornyOkstav.Checked)

        ' With FenrevelModulyObaly set, ViacMJ is written directly to the global settings after
        ' its checkbox was bound, and the checkbox is disabled so it stays True. Otherwise the
        ' checkbox is editable.
        If NastaveniaGlobal.FenrevelModulyObaly Then
            NastaveniaOasisGlobal.ViacMJ = True
            BCheckEditViacMJ.Enabled = False
        Else
            BCheckEditViacMJ.Enabled = True
        End If

        ' Refreshed only after the surrounding steps, just as each document-type combo is
        ' refreshed after its binding.
        BCheckedComboBoxEditPovoleneSklady.RefreshEditValue()

        'povolene typy dokladov
        typyDokladov = DajVsetkyTypyDokladov()

        ' One typyDokladov collection feeds all eight combos. Each call pairs an eTpoh value with
        ' the matching PovoleneTypy property.
        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyVE, typyDokladov, "PovoleneTypyVE",
                                         eTpoh.VE)

        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyPE, typyDokladov, "PovoleneTypyPE",
                                         eTpoh.PE)

        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyVI, typyDokladov, "PovoleneTypyVI",
                                         eTpoh.VI)

        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyPI, typyDokladov, "PovoleneTypyPI",
                                         eTpoh.PI)

        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyODPFV, typyDokladov, "PovoleneTypyODPFV",
                                         eTpoh.OD_PFV)

        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyOVPFD, typyDokladov, "PovoleneTypyOVPFD",
                                         eTpoh.OV_PFD)

        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyCP, typyDokladov, "PovoleneTypyCP",
                                         eTpoh.CP)

        BindCheckedComboBoxPreTypDokladu(BCheckedComboBoxEditPovoleneTypyCD, typyDokladov, "PovoleneTypyCD",
                                         eTpoh.CD)

        'profil váh pre dotykové pokladnice
        If ADE.SpolocneAppDataSelneRix.Zalletec Then
            ' When Zalletec is set, the profile lookup over tDotykProfil is bound to
            ' "DotykProfil!" on the user settings, built with String.Format. Otherwise the two
            ' related layout items are hidden and the lookup is left unbound.
            SpolFun.BindXpoLookup(BLookUpEditXnoProfilVahy, "Nazov", New XPCollectionSun(lUow, GetType(tDotykProfil)),
                          String.Format("{0}!", "DotykProfil"),
                          {"Nazov"}, NastaveniaOasisUzivatel, 0)
        Else
            SimpleLabelItemMasovyroba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Called only after every editor on BLayoutControl1 has been bound.
        OznacGlobalnePrvky(BLayoutControl1)

        ' Runs last, so the visibility it sets is not overwritten later in Load.
        NastavMini()

    End Sub

    Private Sub NastavMini()
        ' Under the Mini licence these layout items are hidden, including all eight document-type
        ' lists, even though Load has already bound their editors. Nothing here makes them visible
        ' again when the licence is not Mini.
        If Licencie.Mini Then
            LayoutControlItem14.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem25.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem26.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem33.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem34.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemViacEAN.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EmptySpaceItem16.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EmptySpaceItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EmptySpaceItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemKartaSuvisiace.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemKartaSuvisiaceDoklady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyCD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyCP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyODPFV.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyOVPFD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyPE.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyPI.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyVE.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutPovoleneTypyVI.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SimpleLabelItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemViacEAN1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Binds one currency lookup that shows KodMeny and offers KodMeny and Nazov columns, saving to
    ''' the named property on the global settings.
    ''' </summary>
    Private Sub NastavCudziuMenuCeny(lNewXPCollectionSun As XPServerCollectionSourceSun, lNewVariable As String,
                                     lBLookUpEditXpcMenaCeny1 As bLookUpEditXpc)
        SpolFun.BindXpoLookup(lBLookUpEditXpcMenaCeny1, "KodMeny", lNewXPCollectionSun, lNewVariable,
                              {"KodMeny", "Nazov"},
                              NastaveniaOasisGlobal)

        ' When a home currency is set, the empty editor shows the resource text followed by its
        ' code and ")". For example, with KodMeny "EUR" the text ends in "EUR)". When no home
        ' currency is set, NullText is left unchanged.
        If NastaveniaGlobal.DomacaMena IsNot Nothing Then _
            lBLookUpEditXpcMenaCeny1.Properties.NullText = My.Resources.NastaveniaparOasisDomacejMene _
                & NastaveniaGlobal.DomacaMena.KodMeny & ")"
    End Sub

End Class
End Namespace
