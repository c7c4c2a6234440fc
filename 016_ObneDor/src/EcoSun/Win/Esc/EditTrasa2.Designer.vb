Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTrasa2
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

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditXnoVozidlo As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoSposobDopravy As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemSposobDopravy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVozidlo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents bDateEditOdchodCas As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemOdchodCas As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPrichodMesto As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents bDateEditPrichodCas As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXnoOdchodMesto As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemOdchodMesto As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrichodCas As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrichodMesto As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNahradaPhm As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNahradVlVozidlo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKmSpolu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKmMesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKmMesto As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKmSpolu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemNahradVlVozidlo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemNahradaPhm As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMestoCielSC As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoMestoCiel As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoMestoStart As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents bDateEditPrichodStart As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents bDateEditOdchodCiel As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents bDateEditPrichodCiel As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents bDateEditOdchodStart As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents TabbedControlGroupSposobZapisu As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupJednymZapisom As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemOdchodStart As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrichodCiel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOdchodCiel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrichodStart As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupJednoduchy As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTimeEditOdchodCas As ObneDor.Fw.Win.bTimeEdit
    Friend WithEvents BDateEditOdchodDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditAdresaPrichod As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BButtonEditAdresaOdchod As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditAdresaPrichodJZ As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BButtonEditCielCestyJZ As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BButtonEditAdresaOdchodJZ As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUcel As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditTachoKoniec As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditTachoZaciatok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
