' Declares the controls and private state of an edit form derived from _frmEditDetail: layout
' items that place editors on the form, a tab control with several pages, two address panels, a
' numbers panel, and text, date, calc, check, lookup and hyperlink editors. Each control is Friend
' WithEvents, so event handlers can attach to it with Handles clauses. The private fields at the
' end have no initializers, so each is Nothing until assigned.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditOsobaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' In the usual designer pattern, this container collects the form's non-visual components so
    ''' they are disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes each control available to Handles clauses, and Friend access lets other
    ''' code in the same assembly reach it.
    ''' </summary>
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents item0 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents UPanelCisla1 As uPanelCisla
    Friend WithEvents BTextEditCeleMeno As bTextEdit
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layKontakty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelAdresaPrechodna As uPanelAdresa
    Friend WithEvents UPanelAdresaTrvala As uPanelAdresa
    Friend WithEvents layTrvalyPobyt As bLayoutControlItem
    Friend WithEvents layPrechodnyPobyt As bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents tabPoznamka As bXtraTabPage
    Friend WithEvents tabCisla As bXtraTabPage
    Friend WithEvents layTabs As bLayoutControlItem
    Friend WithEvents tabPripady As bXtraTabPage
    Friend WithEvents tabPrilohy As bXtraTabPage
    Friend WithEvents tabAdresy As bXtraTabPage
    Friend WithEvents tabOsvedcenia As bXtraTabPage
    Friend WithEvents tabPracZaradenia As bXtraTabPage
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents BLinkLabelOrganizacia As bHyperLinkEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BDateEditPlatnostIK As bDateEdit
    Friend WithEvents LayoutControlItemPlatnostIK As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents tabPracovnyFond As bXtraTabPage
    Friend WithEvents BCalcEditUvazok As bCalcEdit
    Friend WithEvents layUvazok As bLayoutControlItem
    Friend WithEvents BCheckEditReviznyTechnik As bCheckEdit
    Friend WithEvents LayoutControlItemReviznyTechnik As bLayoutControlItem
    Friend WithEvents tabOOPP As bXtraTabPage
    ''' <summary>
    ''' These two are typed as the plain DevExpress EmptySpaceItem rather than bEmptySpaceItem, so
    ''' only members of the base DevExpress type can be used on them.
    ''' </summary>
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXnoSkupinaOOPP As bLookUpEditXno
    Friend WithEvents BLayoutControlItemSkupinaOOPP As bLayoutControlItem
    Friend WithEvents tabSkolenia As bXtraTabPage
    Friend WithEvents BTextEditMailyPreNotifikacieTerminomOsvedceni As bTextEdit
    Friend WithEvents BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem

    ''' <summary>
    ''' Declared without New, so it stays Nothing until a collection is assigned to it.
    ''' </summary>
    Private AdresaXPCollectionSun As XPCollectionSun

    ' Objekty pouzivane len na vytvaranie filtrov, ktore sa priradia na view.
    Private lPomocnyObjektOrganizacia As tOrganizacia
    Private lPomocnyObjektPrevadzka As tPrevadzka
    Private lPomocnyObjektOO As tWfsOsobaOrganizacia
    Private lPomocnyObjektPraca As tPraca
    Private lPomocnyObjektSkolenie As tSkolenie

    ''' <summary>
    ''' Starts as Nothing, so any comparison against it has to allow for Nothing.
    ''' </summary>
    Private SkupinaOldValue As tOoppNarokSkupina
End Class
