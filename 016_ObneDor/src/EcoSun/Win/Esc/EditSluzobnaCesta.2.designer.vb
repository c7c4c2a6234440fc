Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Esc

    Partial Class EditSluzobnaCesta
        Inherits _frmEditDetail


        Friend WithEvents BLayoutControl1 As bLayoutControl
        Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
        Friend WithEvents BTextEditCielSC As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents TabbedControlGroupCesta As DevExpress.XtraLayout.TabbedControlGroup
        Friend WithEvents LayoutControlGroupPrikaz As ObneDor.Fw.Win.bLayoutControlGroup
        Friend WithEvents LayoutControlItem1 As bLayoutControlItem
        Friend WithEvents LayoutControlGroupPriebeh As ObneDor.Fw.Win.bLayoutControlGroup
        Friend WithEvents LayoutControlGroupStravne As bLayoutControlGroup
        Friend WithEvents LayoutControlGroupVydavky As ObneDor.Fw.Win.bLayoutControlGroup
        Friend WithEvents LayoutControlGroupSprava As bLayoutControlGroup
        Friend WithEvents UPanelGridSpolucestuje As uPanelGridSpolucestujuci
        Friend WithEvents LayoutControlGroupSpolucestujuci As bLayoutControlGroup
        Friend WithEvents LayoutControlItem5 As bLayoutControlItem
        Friend WithEvents BTextEditPrikazCislo As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItem8 As bLayoutControlItem
        Friend WithEvents bDateEditKoniecSC As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents bDateEditZaciatokSC As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LayoutControlItem11 As bLayoutControlItem
        Friend WithEvents LayoutControlItem12 As bLayoutControlItem
        Friend WithEvents BLabelControl1 As bLabelControl
        Friend WithEvents LayoutControlItem16 As bLayoutControlItem
        Friend WithEvents BCheckEditStravne As bCheckEdit
        Friend WithEvents LayoutControlItem17 As bLayoutControlItem
        Friend WithEvents BCheckEditCestovne As bCheckEdit
        Friend WithEvents LayoutControlItem18 As bLayoutControlItem
        Friend WithEvents BCheckEditPoistenie As bCheckEdit
        Friend WithEvents BCheckEditStravaCela As bCheckEdit
        Friend WithEvents LayoutControlItem19 As bLayoutControlItem
        Friend WithEvents LayoutControlItem20 As bLayoutControlItem
        Friend WithEvents BCheckEditVreckové As bCheckEdit
        Friend WithEvents BCheckEditStravaCiastocne As bCheckEdit
        Friend WithEvents LayoutControlItem21 As bLayoutControlItem
        Friend WithEvents LayoutControlItem22 As bLayoutControlItem
        Friend WithEvents BCheckEditVedlajsie As bCheckEdit
        Friend WithEvents BCheckEditUbytovanie As bCheckEdit
        Friend WithEvents LayoutControlItem23 As bLayoutControlItem
        Friend WithEvents LayoutControlItem24 As bLayoutControlItem
        Friend WithEvents LayoutControlItem25 As bLayoutControlItem
        Friend WithEvents LayoutControlItem26 As bLayoutControlItem
        Friend WithEvents LayoutControlItem27 As bLayoutControlItem
        Friend WithEvents LayoutControlItem28 As bLayoutControlItem
        Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
        Friend WithEvents LayoutControlItem29 As bLayoutControlItem
        Friend WithEvents LayoutControlItem30 As bLayoutControlItem
        Friend WithEvents BTextEditNadriadeny As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents bDateEditDatumVydania As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LayoutControlItem31 As bLayoutControlItem
        Friend WithEvents LayoutControlItem32 As bLayoutControlItem
        Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
        Friend WithEvents UPanelGridZalohaSC As uPanelGrid
        Friend WithEvents LayoutControlGroupZaloha As bLayoutControlGroup
        Friend WithEvents LayoutControlItem6 As bLayoutControlItem
        Friend WithEvents UPanelGridVydavky As uPanelGrid
        Friend WithEvents LayoutControlItem33 As bLayoutControlItem
        Friend WithEvents FileNewItem1 As DevExpress.XtraRichEdit.UI.FileNewItem
        Friend WithEvents FileOpenItem1 As DevExpress.XtraRichEdit.UI.FileOpenItem
        Friend WithEvents FileSaveItem1 As DevExpress.XtraRichEdit.UI.FileSaveItem
        Friend WithEvents FileSaveAsItem1 As DevExpress.XtraRichEdit.UI.FileSaveAsItem
        Friend WithEvents QuickPrintItem1 As DevExpress.XtraRichEdit.UI.QuickPrintItem
        Friend WithEvents PrintItem1 As DevExpress.XtraRichEdit.UI.PrintItem
        Friend WithEvents PrintPreviewItem1 As DevExpress.XtraRichEdit.UI.PrintPreviewItem
        Friend WithEvents UndoItem1 As DevExpress.XtraRichEdit.UI.UndoItem
        Friend WithEvents RedoItem1 As DevExpress.XtraRichEdit.UI.RedoItem
        Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
        Friend WithEvents UPanelRichEdit1 As ObneDor.Fw.Win.uPanelRichEdit
        Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents FieldsClassBindingSource As System.Windows.Forms.BindingSource
        Friend WithEvents FieldsClassBindingSource1 As System.Windows.Forms.BindingSource
        Friend WithEvents BTextEditPhmVlastneVozidlo As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents BTextEditNahradaVlastneVozidlo As ObneDor.Fw.Win.bTextEdit
    End Class
End Namespace
