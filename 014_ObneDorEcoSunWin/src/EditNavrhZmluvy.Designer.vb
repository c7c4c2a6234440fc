<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditNavrhZmluvy
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditPlatnaDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatnaOD As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditVlBankovyUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditDobaSplatnosti As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BImageComboBoxEditFaktObdobie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePredmety As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BTextEditCasOdozvy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCasOpravy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDobaPlatnosti As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditXnoTyp As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutVlBankovyUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPlatnaOD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2PlatnaDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDobaPlatnosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemCasOpravy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemFaktObdobie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemCasOdozvy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDobaSplatnosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditZastupenyDod As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZastupenyOd As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoAdresaDorucenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemAdresaDorucenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageKontakty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLookUpEditXpcZodpovednyOD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemZodpovednyOdb As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditXpc1 As ObneDor.Fw.Win.bCheckedComboBoxEditXpc
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Text1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents Text2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents Text3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents Text4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit9 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit8 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit7 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit6 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit5 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem

    Private colOsobyOrg As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.lOsobaPomocneData)
    Private lXPViewOsobyOrg As ObneDor.Fw.Data.XpViewSun

    Private _AdresyAll As ObneDor.Fw.Data.XpViewSun
    Private _VlastneBankUcty As ObneDor.Fw.Data.XpViewSun
End Class
