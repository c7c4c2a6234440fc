' Declares the controls and layout items of an edit-detail form derived from _frmEditDetail, as
' one part of a partial class marked with the DesignerGenerated attribute. Most fields are Friend
' WithEvents, so other code in the same assembly can reach them and methods can take their events
' through Handles clauses. Beside the controls, the class keeps a components container and a
' private lUow reference that any partial part of the class can use.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditDmvVykazDetail_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these label items are WithEvents, assigning a new object to one of them moves any
    ''' Handles-bound handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents SimpleLabelItemVek3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek6 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' The bImageComboBoxEdit type resolves through one of the two imported namespaces, as do
    ''' bEmptySpaceItem, bLookUpEditXno, bTextEdit and bCheckEdit below, so removing an Imports line
    ''' can break these declarations.
    ''' </summary>
    Friend WithEvents BImageComboBoxEditDanovnik As bImageComboBoxEdit
    Friend WithEvents lblVekText1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekText6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina11 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblSkupina1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblSkupina2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents lblVekSkupina21 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina12 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina22 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina13 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina23 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina14 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina24 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina15 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina25 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina16 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblVekSkupina26 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditXnoSadzba As bLookUpEditXno
    Friend WithEvents BTextEditSadzbaZakladna As bTextEdit
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItemVek8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek20 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek19 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek18 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek17 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek16 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek15 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek21 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek22 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek24 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek23 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem20 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek25 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek26 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVek27 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Unlike BEmptySpaceItem2 and BEmptySpaceItem3, this field uses the DevExpress EmptySpaceItem
    ''' type directly rather than bEmptySpaceItem.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem21 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Each check edit is a separate WithEvents field, so one method can list all three in a single
    ''' Handles clause and react to a change in any of them.
    ''' </summary>
    Friend WithEvents BCheckEditElektrickyPohon As bCheckEdit
    Friend WithEvents BCheckEditInePruzenie As bCheckEdit
    Friend WithEvents BCheckEditVzduchPruzenie As bCheckEdit

    ''' <summary>
    ''' This field is Private and lacks WithEvents, so it cannot appear in a Handles clause, and its
    ''' events would need AddHandler instead.
    ''' </summary>
    Private lUow As XPObjectObneDor

End Class
End Namespace
