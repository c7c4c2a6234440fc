Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayoutAdapters
Imports ObneDor.SelneRix.Business
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Win
Imports System.ComponentModel
Imports System.Windows.Forms


Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnyUzaverV3
   Inherits EditZariadenieBase

  Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextUmiestnenie2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXnoDruhZariadenia As ObneDor.Fw.Win.bLookUpEditXno
  Friend WithEvents BGridLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
  Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BGridLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bGridLookUpEditXno
  Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents NahladHlavnehoObrazka1 As NahladHlavnehoObrazkaVTZV3
  Friend WithEvents LayoutControlItemObrazok As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItemObrazok As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents GroupHlavny As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItemPrevadzka As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXnoUmiestnenie As ObneDor.Fw.Win.bLookUpEditXno
  Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlGroup9 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents UPanelGridPrehliadky1 As uPanelGridPrehliadky
  Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
  Friend WithEvents LayoutControlGroup14 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents UPanelGridPolozkyZariadenia1 As uPanelGridPolozkyZariadenia
  Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
  Friend WithEvents LayoutControlGroup15 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents UPanelGridDefiniciaPrehliadok As uPanelGridPrehliadky
  Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
  Friend WithEvents LayoutControlGroup16 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXnoSkupinaDruh As ObneDor.Fw.Win.bLookUpEditXno
  Friend WithEvents LayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSimpleButtonDefiniciaPrehliadok As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents LayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents BLookUpEditXnoDruhMerania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem50 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem49 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem51 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoschodie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciPoschodie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKancelariaDO As Fw.Win.bTextEdit
    Friend WithEvents BTextEditKancelariaZ As Fw.Win.bTextEdit
    Friend WithEvents lciKancelariaDO As Fw.Win.bLayoutControlItem
    Friend WithEvents lciKancelariaZ As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStavebnyPrvok As Fw.Win.bImageComboBoxEdit
    Friend WithEvents lciStavebnyPrvok As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridNedostatky As uPanelGridZoznamNedostatkovV3
  Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
  Friend WithEvents TechParamPoziadnyUzaverV31 As TechParamPoziarnyUzaverV3
  Friend WithEvents LayoutControlItemTechParamPoziadnyUzaverV3 As Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItemNedostatky As Fw.Win.bLayoutControlItem


  ''' <summary>
  ''' This is a typed view of EditObject for code that needs the fire-closure record. It returns the
  ''' same object, not a copy.
  ''' </summary>
  Public ReadOnly Property EditObjectZariadenie As ObneDor.EcoSun.Data.tVtzPoziarnyUzaver
    Get
#Disable Warning BC42016
      ' BC42016 flags the implicit narrowing from EditObject to tVtzPoziarnyUzaver. If EditObject
      ' holds another type, this read throws InvalidCastException. Nothing passes through as
      ' Nothing.
      Return EditObject
#Enable Warning BC42016
    End Get
  End Property

  ''' <summary>
  ''' This constructor only builds the controls. It passes no EditDetailParametre to the base, skips
  ''' InitProperties and leaves oPomocnyObjekt unset.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub

  Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
    ' The base class receives EDP before InitializeComponent creates the layout items and editors.
    MyBase.New(EDP)
    InitializeComponent()
    ' InitProperties runs only when IsDesignMode is False, so the designer never triggers it.
    If Systemove.IsDesignMode = False Then
      InitProperties()
    End If
    ' This runs in design mode too, after InitProperties in normal runs. CType throws
    ' InvalidCastException unless EditObject is a tVtzPoziarnyUzaver. If EditObject is Nothing,
    ' oPomocnyObjekt becomes Nothing.
    oPomocnyObjekt = CType(EditObject, ObneDor.EcoSun.Data.tVtzPoziarnyUzaver)
  End Sub

End Class
End Namespace
