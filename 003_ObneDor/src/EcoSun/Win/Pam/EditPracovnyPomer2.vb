' Declares the controls of a designer-generated partial form derived from _frmEditDetail. These
' include date editors, check boxes, two combo boxes, two grid look-ups with grid views, a memo
' editor, tab pages, and the layout items and empty spaces that place them. Friend WithEvents lets
' code of this class handle their events with Handles clauses, and assigning a new object to such
' a field moves those handlers to it. The last field is a private list of ObdobieRRRRMM values,
' kept by the form rather than by any control.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' EmptySpaceItem entries only take up room in the layout. They hold no value and raise no data
    ''' events.
    ''' </summary>
    Friend WithEvents EmptySpaceItem38 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem39 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem40 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The framework date editors are separate fields, so each one can be handled and read on its
    ''' own.
    ''' </summary>
    Friend WithEvents BDateEditOznUplatnenieOOP As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOznUkoncUplatnenieOOP As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Each tab page is declared as a bXtraTabPage, so code that reaches it through these fields
    ''' gets that type.
    ''' </summary>
    Friend WithEvents tabInfoKartaObcanaEU As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabInfoKartaObcana3Krajin As ObneDor.Fw.Win.bXtraTabPage
    ''' <summary>
    ''' Check edits expose a checked state. Any handler for them fires when a user changes that
    ''' state.
    ''' </summary>
    Friend WithEvents BCheckEditKratenieNCZD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditZalohaNaUcet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabRozdeleneHS As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BCheckEditTrenerRFO As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem41 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditOsamelyRodic As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Each combo box sits next to its own bLayoutControlItem, which places it in the layout.
    ''' </summary>
    Friend WithEvents BComboBoxEditNczdOd As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents bLciNczdOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditNczdDo As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents bLciNczdDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem43 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem44 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BGridLookUpEditXnoPlatovakategoria As ObneDor.Fw.Win.bGridLookUpEditXno
    ''' <summary>
    ''' These grid views are held as fields, so events on their rows and columns can be handled in
    ''' this class.
    ''' </summary>
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem45 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BGridLookUpEditXnoVykonZamestnanca As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOOPRodic As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditKonOOPRodic As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditZacOOPRodic As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem46 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Dim at class level makes the field Private. It stays Nothing until it is assigned, and
    ''' reading its members before then throws NullReferenceException.
    ''' </summary>
    Dim ObdobiaRRRRMM As List(Of ObdobieRRRRMM)

End Class
End Namespace
