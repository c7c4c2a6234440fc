<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZamestnanec
    Inherits Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControlOsoba As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditMeno As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents UPanelAdresy As Fw.Win.uPanelGrid
    Friend WithEvents GroupPoznamka As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelCisla As Fw.Win.uPanelGrid
    Friend WithEvents BTextEditPriezvisko As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpTitul As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpFunkcia As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCOP As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRodneCislo As Fw.Win.bTextEdit
    Friend WithEvents GroupHlavna As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatumNarodenia As Fw.Win.bDateEdit
    Friend WithEvents BTextEditFunkcia As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents GroupCisla As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPartner As Fw.Win.bSimpleButton
    Friend WithEvents BLookUpZodpovedny As Fw.Win.bLookUpEditXpc
    Friend WithEvents UPanelUlohy As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMail As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoFax As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoMobil As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoTelefon As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoAdresa As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemAdresa As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpTitulZa As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpOslovenie As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelPoznamka As Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTag1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup12 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemTelefon As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMobil As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFax As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMail As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As Fw.Win.bLayoutControlItem
    Friend WithEvents GroupAdresy As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPriezzSlo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditMenozSlo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemMenoZaSlobodna As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPriezZaSlobodna As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMiestoPodnikania As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoPrechPobyt As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStatObcianstvo As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem30 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOSC As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl2 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BColorPickEditFarba As Fw.Win.bColorPickEdit
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem

    Private AdresaXPCollectionSun As Fw.Data.XPCollectionSun
End Class
