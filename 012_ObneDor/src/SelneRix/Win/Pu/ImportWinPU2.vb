Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports System.Data.SqlClient


Namespace EcoSun.Win.Pu
Partial Public Class ImportWinPU2
    Inherits ObneDor.SelneRix.Win.Pu.ImportWinVfp

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Assigning a new
    ''' instance to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents LayoutControlItemPredkontacieHB As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem30 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem17 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem42 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem43 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The per-area import buttons are typed bButtonImport. BSimpleButtonDennik09, btnImportAll,
    ''' btnImportRest and BSimpleButtonVycistiPU are plain bSimpleButton, so code that expects a
    ''' bButtonImport cannot take those four.
    ''' </summary>
    Friend WithEvents btnDennikPS As bButtonImport
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonDennik09 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnDruhyDok As bButtonImport
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnVlastnaFirma As bButtonImport
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnUzivatelia As bButtonImport
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnHS As bButtonImport
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnSyntUcty As bButtonImport
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnAnalytUcty As bButtonImport
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnZakazky As bButtonImport
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnOrgJed As bButtonImport
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnSkupPartnerov As bButtonImport
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnDodod As bButtonImport
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This item and several others use the DevExpress layout classes directly rather than the
    ''' Fw.Win b-prefixed types.
    ''' </summary>
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnImportAll As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnImportRest As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonVycistiPU As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditZachovatNastavenia As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZachovatCiselniky As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents btOstatnyEM As bButtonImport
    Friend WithEvents btnOdpisovanyEM As bButtonImport
    Friend WithEvents btnCiselnikyEM As bButtonImport
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloFaPreImport As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPokracovatNapriekChybe As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnPrepocty As bButtonImport
    Friend WithEvents BLayoutControlItem28 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' These overrides are auto-implemented, so each string stays Nothing until something assigns
    ''' it. Overrides requires the base ImportWinVfp to declare each of them Overridable or
    ''' MustOverride.
    ''' </summary>
    Protected Overrides Property strVfpModul As String
    Protected Overrides Property strVfpPripravaText As String
    Protected Overrides Property strVfpPripravaDbf As String
    Protected Overrides Property strVfpModulAdresar As String

    ''' <summary>
    ''' Being auto-implemented, this starts at the zero value of eAplikaciaTyp until it is assigned.
    ''' </summary>
    Protected Overrides Property AplikaciaTyp As eAplikaciaTyp

End Class
End Namespace
