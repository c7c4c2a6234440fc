' Declares the fields of a partial form class that derives from ObneDor.Fw.Win._frmEditDetail:
' layout containers, editor controls from ObneDor.Fw.Win and DevExpress, grid views, several info
' panel user controls, and two private fields. No field has an initializer, so each one is Nothing
' until something assigns it. Because every control field is declared WithEvents, any method of
' the class with a Handles clause naming one of them is bound to whatever instance that field
' currently holds.
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditMelvavelKrst
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are Friend, so any code in the same assembly can read or replace them.
    ''' Assigning a new instance to a WithEvents field detaches Handles-based handlers from the old
    ''' control and attaches them to the new one, so replacing a control keeps its handlers wired.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditHospodarskeStredisko As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A DevExpress TabbedControlGroup shows each child LayoutControlGroup as a separate tab page.
    ''' The form declares six of them (1, 2, 3, 5, 6 and 8), so the edited fields are spread over
    ''' nested tab sets instead of one flat layout.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXpcCirkZbor As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditIDCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpEditKnaz As ObneDor.Fw.Win.bSearchLookUpEditXno
    ''' <summary>
    ''' These are DevExpress GridView fields. They are declared as ordinary WithEvents fields like
    ''' the editors, so grid view events can be handled with Handles clauses in the same way.
    ''' </summary>
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoKrstnyRodic2 As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoKrstnyRodic1 As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDatumzapisu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumKrstu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSearchLookUpEditZapisal As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditMiestoKrstu As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The declared type is bImageComboBoxEdit, as it is for BEnumGridLookUpManzelNemanz, so code
    ''' using this field gets that type's members, whatever the field name suggests.
    ''' </summary>
    Friend WithEvents BEnumGridLookUpEditDomKrstu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEnumGridLookUpManzelNemanz As ObneDor.Fw.Win.bImageComboBoxEdit
    ''' <summary>
    ''' uPanelInfoOsoba and uPanelInfoAdresa are written unqualified. They resolve through the
    ''' Imports at the top of the file or the enclosing namespace, so moving or renaming either
    ''' namespace breaks these declarations.
    ''' </summary>
    Friend WithEvents UPnaleInfoKrsteny As uPanelInfoOsoba
    Friend WithEvents UPnaleInfoAdresaKrstenyPrechod As uPanelInfoAdresa
    Friend WithEvents UPnaleInfoAdresaKrstenyTrvala As uPanelInfoAdresa
    Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPnaleInfoAdresaMatkaTrvala As uPanelInfoAdresa
    Friend WithEvents UPnaleInfoMatka As uPanelInfoOsoba
    Friend WithEvents UPnaleInfoAdresaOtecTrvala As uPanelInfoAdresa
    Friend WithEvents UPnaleInfoOtec As uPanelInfoOsoba
    Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup5 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup14 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup6 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup17 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPnaleInfoAdresaKrstnyRodic2Trvala As uPanelInfoAdresa
    Friend WithEvents UPnaleInfoKrstnyRodic2 As uPanelInfoOsoba
    Friend WithEvents UPnaleInfoAdresaKrstnyRodic1Trvala As uPanelInfoAdresa
    Friend WithEvents UPnaleInfoKrstnyRodic1 As uPanelInfoOsoba
    ''' <summary>
    ''' An EmptySpaceItem fills unused room in the layout, so neighbouring items keep their size and
    ''' position instead of stretching into it.
    ''' </summary>
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BSimpleButton12 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton11 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSearchLookUpEditXnoKrstnyRodic3 As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup18 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabbedControlGroup8 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup21 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup24 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' uPanelGridFileEcoSun, uPanelInfoPlan and uPanelInfoArchiv are user controls placed through
    ''' layout items like the other editors. They share the same WithEvents wiring rule.
    ''' </summary>
    Friend WithEvents UPanelGridFileEcoSun1 As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlGroup25 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditChramKrstu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UPanelInfoPlan1 As uPanelInfoPlan
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelInfoArchiv1 As uPanelInfoArchiv
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A DevExpress SplitterItem lets the user drag the boundary between neighbouring layout items
    ''' at run time, so their sizes on screen can differ from the designed ones.
    ''' </summary>
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BTextEditPoznamka2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This field is Private and is not declared WithEvents, so no Handles clause can target it.
    ''' Any event subscription on it must use AddHandler, and the subscription stays with the old
    ''' object if the field is reassigned.
    ''' </summary>
    Private lServerCollectionManzel As XPServerCollectionSourceSun
    ''' <summary>
    ''' Like the field above, this one is Private and not WithEvents. It is Nothing until assigned,
    ''' so any code that reads it must handle the unassigned case.
    ''' </summary>
    Private luPanelInfoParametre As uPanelInfoParametre
End Class
End Namespace
