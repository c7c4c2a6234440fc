' Declares the designer-managed controls of an edit form derived from EditPripadBase: search and
' plain lookup editors, grid views, check, calc, spin, image-combo and text editors, tab pages, a
' bar button and layout items. Every control field is declared WithEvents, so methods in any part
' of this partial class can attach to its events with a Handles clause; renaming or retyping a
' field breaks those bindings. Two further fields hold a TypNosica value and an EditMod value that
' the class's methods share.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPripadProjekt
    Inherits ObneDor.EcoSun.Win.EditPripadBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every WithEvents field here, this holds Nothing until the designer's initialization
    ''' assigns it, so event bindings only take effect from that assignment on.
    ''' </summary>
    Friend WithEvents BSearchLookUpEditPartner As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Layout items mix two types: most are bLayoutControlItem, but some are declared as the base
    ''' DevExpress LayoutControlItem, and those expose only the base members unless cast.
    ''' </summary>
    Friend WithEvents LayoutControlItemOrganizacia1 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Tab pages use the framework's bXtraTabPage type rather than the plain DevExpress tab page.
    ''' </summary>
    Friend WithEvents tabVE As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOD As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabCP As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabBilancia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPE As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOV As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BCheckEditSledovakAkoZakazku As ObneDor.Fw.Win.bCheckEdit
    ''' <summary>
    ''' Declared with the base LayoutControlItem type, unlike its numbered neighbours that use
    ''' bLayoutControlItem.
    ''' </summary>
    Friend WithEvents BLayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BGridLookUpEditPrevadzka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditZariadenie As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabSpravy As ObneDor.Fw.Win.bXtraTabPage
    ''' <summary>
    ''' The Xpc checked combo differs in type from BCheckedComboBoxSleduju, which is a plain
    ''' bCheckedComboBoxEdit.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxEditXpcPodKategorie As ObneDor.Fw.Win.bCheckedComboBoxEditXpc
    Friend WithEvents BLayoutControlItemPodKategorie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpKategoria2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemKategoria2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPrioritaZALDERA As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPrioritaZALDERA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabUcastnici As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BGridLookUpEditZiskalOsoba As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemZiskalOsoba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabPolozky As ObneDor.Fw.Win.bXtraTabPage
    ''' <summary>
    ''' A panel type from the same EcoSun.Win namespace as the base form, not one of the framework
    ''' editors.
    ''' </summary>
    Friend WithEvents UPanelOsoba1 As ObneDor.EcoSun.Win.uPanelOsoba
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A DevExpress bar button; a Handles clause on it binds to its ItemClick rather than Click.
    ''' </summary>
    Friend WithEvents BarButtonItemOpakovany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCheckedComboBoxSleduju As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditPoradoveCisloZaznamu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPoradoveCisloZaznamu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabPolOPF As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabVI As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPI As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BTextEditTag1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemTag1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpStavUctovny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPocetDni As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNakladyPlan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNaklady As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTag As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDobaSplatnosti As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Public field with no property around it, so any caller holding the form can read or replace
    ''' it at any time.
    ''' </summary>
    Public oTypNosica As ObneDor.Fw.Data.TypNosica

    ''' <summary>
    ''' Private to this class across its partial parts; it keeps the default value of EditMod until
    ''' some member assigns it.
    ''' </summary>
    Private EditModPred As ObneDor.Fw.Win.EditMod

End Class
