Imports ObneDor.Fw.Win
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraEditors
Partial Class EditTypDokladu
    Inherits _frmEditDetail

    Friend WithEvents BLookUpEditSklad As bLookUpEdit
    Friend WithEvents laySklad As bLayoutControlItem
    Friend WithEvents layProtiSklad As bLayoutControlItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditVlastnyBU As bLookUpEdit
    Friend WithEvents layVlastnyBU As bLayoutControlItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNeponukatDoPreddavkov As bCheckEdit
    Friend WithEvents layNeponukatDoPreddavkov As bLayoutControlItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPriUhradeGenerovatZavazok As bCheckEdit
    Friend WithEvents layPriUhradeGenerovatZavazok As bLayoutControlItem
    Friend WithEvents BCheckEditZakazCezShop As bCheckEdit
    Friend WithEvents BLayoutControlZakazShop As bLayoutControlItem
    Friend WithEvents BCheckEditZakazGenerovatDLFA As bCheckEdit
    Friend WithEvents BCheckEditZakazGenerovatDL As bCheckEdit
    Friend WithEvents BLayoutControlZakazGenerovatDL As bLayoutControlItem
    Friend WithEvents BLayoutControlZakazGenerovatDLFA As bLayoutControlItem
    Friend WithEvents BCheckEditNeuplatnitSpotrebnuDan As bCheckEdit
    Friend WithEvents BLayoutNeuplatnitSpotrebnuDan As bLayoutControlItem
    Friend WithEvents BCheckEditSaldoInaPohladavkaZavazok As bCheckEdit
    Friend WithEvents lciInaPohladavkaZavazok As bLayoutControlItem
    Friend WithEvents BCheckEditPrenosPoznOrg As bCheckEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditNemenitVydajPodlaKomponentara As bCheckEdit
    Friend WithEvents layNemenitVydajPodlaKomponentara As bLayoutControlItem
    Friend WithEvents LookUpEditOSSstat As bLookUpEdit
    Friend WithEvents BLayoutControlItemOSSstat As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNeuplatnovatRezimDphKomodita As bCheckEdit
    Friend WithEvents BLayoutControlItemNeuplatnovatRezimDphKomodita As bLayoutControlItem
    Friend WithEvents BCheckEditNovyVyraditZoSkladu As bCheckEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCheckEditVirtualnyDoklad As bCheckEdit
    Friend WithEvents BLayoutControlItemVirtualnyDoklad As bLayoutControlItem
    Friend WithEvents BCheckEditPovinneHS As bCheckEdit
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTextEditMailovaAdresa As bTextEdit
    Friend WithEvents BTextEditMenoPreMail As bTextEdit
    Friend WithEvents BLayoutControlItemMenoPreMail As bLayoutControlItem
    Friend WithEvents BLayoutControlItemMailovaAdresa As bLayoutControlItem
    Friend WithEvents SimpleLabelItemOdosielatel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcSchvalovanie As bLookUpEditXpc
    Friend WithEvents laySchvalovanie As bLayoutControlItem
    Friend WithEvents BCheckEditNepovolitDL As bCheckEdit
    Friend WithEvents layNepovolitDL As bLayoutControlItem
    Friend WithEvents BCheckEditVyraditzMajetku As bCheckEdit
    Friend WithEvents BCheckEditZaraditDoMajetku As bCheckEdit
    Friend WithEvents layZaraditDoMajetku As bLayoutControlItem
    Friend WithEvents layVyraditzMajetku As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZaokruhlovanieDoklad As bImageComboBoxEdit
    Friend WithEvents layZaokruhlovanieDoklad As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZaokruhlovanieDokladCM As bImageComboBoxEdit
    Friend WithEvents layZaokruhlovanieDokladCM As bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblZaokruhlenieDokladu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblZaokruhlenieDokladuCM As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditEshop As bCheckEdit
    Friend WithEvents BLayoutControlItemEshop As bLayoutControlItem
    Friend WithEvents BCalcEditPriUhradeXDni As bCalcEdit
    Friend WithEvents BCalcEditPercentoSkonta As bCalcEdit
End Class
